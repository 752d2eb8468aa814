' Stand-in for the aaUTFCorporateEvent table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Holds aaUTFCorporateEvent rows. The generic argument names aaUTFCorporateEventRow as the
        ''' row class that NewaaUTFCorporateEventRow casts to.
        ''' </summary>
        Public Class aaUTFCorporateEventDataTable
            Inherits FendarenDataTable(Of aaUTFCorporateEventRow)

            Public Sub New()
                ' Twenty-six name/type pairs follow the table name, and each has a property of the
                ' same name on the row class below. Int32 and DateTime are the same types as the
                ' Integer and Date those properties declare, so reads and writes need no
                ' conversion. Adding a column means adding a pair here and a property there with
                ' an identical name string.
                MyBase.New("aaUTFCorporateEvent", "CloseCycle", GetType(Int32), "DeclareDate", GetType(DateTime), "ErrDesc", GetType(String), "ExecuteDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "NewBonusUnit", GetType(Double), "NewTotalUnit", GetType(Double), "OldUnit1", GetType(Double), "OldUnit2", GetType(Double), "Price", GetType(Decimal), "qProductType", GetType(String), "qStockCode", GetType(String), "qTranMethod", GetType(Int32), "qTrnCode", GetType(String), "qUTFDeclareID", GetType(String), "Ratio", GetType(Decimal), "RatioType", GetType(Int32), "Remarks", GetType(String), "RoundDecPoint", GetType(Int32), "RoundOption", GetType(Int32), "SettleCurr", GetType(String), "SettleDate", GetType(DateTime), "TBasis", GetType(Int32), "Uploaded", GetType(String))
            End Sub

            ''' <summary>
            ''' The returned row has these columns but stays detached: callers set its properties
            ''' and then add it to Rows. CType throws InvalidCastException if NewRow yields another
            ''' row class.
            ''' </summary>
            Public Function NewaaUTFCorporateEventRow() As aaUTFCorporateEventRow
                Return CType(NewRow(), aaUTFCorporateEventRow)
            End Function
        End Class

        Public Class aaUTFCorporateEventRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows come into being only through the table, which supplies the DataRowBuilder.
            ''' Friend keeps construction within this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property below works the same way: Get reads the named column through
            ''' GetValue(Of T), and Set writes it through the row's default indexer. On a row
            ''' already in a table, a write moves its RowState from Unchanged to Modified.
            ''' </summary>
            Public Property CloseCycle As Integer
                Get
                    Return GetValue(Of Integer)("CloseCycle")
                End Get
                Set(ByVal value As Integer)
                    Me("CloseCycle") = value
                End Set
            End Property

            ''' <summary>
            ''' DeclareDate, ExecuteDate, MaturityDate and SettleDate are all DateTime columns. Date
            ''' keeps the time of day as well as the date, so any time part a caller sets is stored
            ''' with it.
            ''' </summary>
            Public Property DeclareDate As Date
                Get
                    Return GetValue(Of Date)("DeclareDate")
                End Get
                Set(ByVal value As Date)
                    Me("DeclareDate") = value
                End Set
            End Property

            ''' <summary>
            ''' This class does no trimming, length check or null handling on the string. Whatever
            ''' is assigned goes straight to the indexer.
            ''' </summary>
            Public Property ErrDesc As String
                Get
                    Return GetValue(Of String)("ErrDesc")
                End Get
                Set(ByVal value As String)
                    Me("ErrDesc") = value
                End Set
            End Property

            Public Property ExecuteDate As Date
                Get
                    Return GetValue(Of Date)("ExecuteDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExecuteDate") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy (String) and KeyInDate (DateTime) have the same names and types as in
            ''' aaUTFAttributeSdf, so code handling both tables can use one column name for each.
            ''' </summary>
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

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            ''' <summary>
            ''' NewBonusUnit, NewTotalUnit, OldUnit1 and OldUnit2 are Double columns, while Price
            ''' and Ratio are Decimal. Double is binary floating point, so a value such as 0.1 is
            ''' held only approximately and sums can drift in the last digits. Decimal keeps
            ''' base-ten digits exactly.
            ''' </summary>
            Public Property NewBonusUnit As Double
                Get
                    Return GetValue(Of Double)("NewBonusUnit")
                End Get
                Set(ByVal value As Double)
                    Me("NewBonusUnit") = value
                End Set
            End Property

            Public Property NewTotalUnit As Double
                Get
                    Return GetValue(Of Double)("NewTotalUnit")
                End Get
                Set(ByVal value As Double)
                    Me("NewTotalUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' OldUnit1 and OldUnit2 are separate columns, and a write to one leaves the other as
            ''' it was.
            ''' </summary>
            Public Property OldUnit1 As Double
                Get
                    Return GetValue(Of Double)("OldUnit1")
                End Get
                Set(ByVal value As Double)
                    Me("OldUnit1") = value
                End Set
            End Property

            Public Property OldUnit2 As Double
                Get
                    Return GetValue(Of Double)("OldUnit2")
                End Get
                Set(ByVal value As Double)
                    Me("OldUnit2") = value
                End Set
            End Property

            ''' <summary>
            ''' Because the column is Decimal, an amount such as 12.345 is stored and returned with
            ''' exactly those digits.
            ''' </summary>
            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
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

            ''' <summary>
            ''' qTranMethod is the only one of the five q-prefixed columns held as Int32;
            ''' qProductType, qStockCode, qTrnCode and qUTFDeclareID are String. It therefore
            ''' compares as a number, so 10 is greater than 9.
            ''' </summary>
            Public Property qTranMethod As Integer
                Get
                    Return GetValue(Of Integer)("qTranMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("qTranMethod") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            Public Property qUTFDeclareID As String
                Get
                    Return GetValue(Of String)("qUTFDeclareID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFDeclareID") = value
                End Set
            End Property

            ''' <summary>
            ''' Ratio is stored as Decimal and RatioType next to it as Int32. The row class passes
            ''' both through unchanged, and this class enforces no relation between them.
            ''' </summary>
            Public Property Ratio As Decimal
                Get
                    Return GetValue(Of Decimal)("Ratio")
                End Get
                Set(ByVal value As Decimal)
                    Me("Ratio") = value
                End Set
            End Property

            Public Property RatioType As Integer
                Get
                    Return GetValue(Of Integer)("RatioType")
                End Get
                Set(ByVal value As Integer)
                    Me("RatioType") = value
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

            ''' <summary>
            ''' RoundDecPoint, RoundOption and TBasis are Int32 columns with no range check in this
            ''' class, so any Integer value, negative ones included, is accepted on write.
            ''' </summary>
            Public Property RoundDecPoint As Integer
                Get
                    Return GetValue(Of Integer)("RoundDecPoint")
                End Get
                Set(ByVal value As Integer)
                    Me("RoundDecPoint") = value
                End Set
            End Property

            Public Property RoundOption As Integer
                Get
                    Return GetValue(Of Integer)("RoundOption")
                End Get
                Set(ByVal value As Integer)
                    Me("RoundOption") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleCurr is plain text here, and the row neither restricts nor normalises it.
            ''' </summary>
            Public Property SettleCurr As String
                Get
                    Return GetValue(Of String)("SettleCurr")
                End Get
                Set(ByVal value As String)
                    Me("SettleCurr") = value
                End Set
            End Property

            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            Public Property TBasis As Integer
                Get
                    Return GetValue(Of Integer)("TBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("TBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' Uploaded is declared as a String column rather than Boolean, so it holds text and
            ''' not a True/False value.
            ''' </summary>
            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
