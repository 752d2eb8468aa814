' Stand-in for the aaProParcelPdf table of the typed dataset dsProProFo (RS_RadarProperty service reference).
Namespace RS_RadarProperty
    Partial Public Class dsProProFo

        ''' <summary>
        ''' Typed table for aaProParcelPdf rows, built like the other dsProProFo tables: a generic
        ''' base bound to the row class, with a column list fixed in the constructor.
        ''' </summary>
        Public Class aaProParcelPdfDataTable
            Inherits FendarenDataTable(Of aaProParcelPdfRow)

            Public Sub New()
                ' Twenty columns follow the table name as name and type pairs. Only
                ' AgreementStartDate, KeyInDate, LastBillingDate and LastPaymentDate are DateTime.
                ' Every other column, counts, areas, rents and deposits included, is a String, so
                ' values are stored as text and any arithmetic needs parsing by the caller. Each
                ' name must match the string its row property uses.
                MyBase.New("aaProParcelPdf", "AgreementStartDate", GetType(DateTime), "GrossRent", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LastBillingDate", GetType(DateTime), "LastPaymentDate", GetType(DateTime), "LettableArea", GetType(String), "NumberOfMonthOutstanding", GetType(String), "NumberOfPaymentFailed", GetType(String), "NumberOfPaymentMake", GetType(String), "OtherDeposit", GetType(String), "qCPCode", GetType(String), "qParcelCode", GetType(String), "qParcelType", GetType(String), "qStockCode", GetType(String), "RentDeposit", GetType(String), "RentDepositType", GetType(String), "RentedFlag", GetType(String), "RentFreePeriod", GetType(String), "RentPerSF", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached typed row, which must be added to Rows to stay in the table. The
            ''' cast throws InvalidCastException if NewRow yields any other row class.
            ''' </summary>
            Public Function NewaaProParcelPdfRow() As aaProParcelPdfRow
                Return CType(NewRow(), aaProParcelPdfRow)
            End Function
        End Class

        Public Class aaProParcelPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so only code in this assembly can build a row from a DataRowBuilder,
            ''' normally through the table's row creation.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The Date properties read through GetValue(Of Date) against DateTime columns; Date
            ''' and DateTime are the same type in Visual Basic, so no conversion takes place.
            ''' </summary>
            Public Property AgreementStartDate As Date
                Get
                    Return GetValue(Of Date)("AgreementStartDate")
                End Get
                Set(ByVal value As Date)
                    Me("AgreementStartDate") = value
                End Set
            End Property

            ''' <summary>
            ''' GrossRent is text, not a number: a value such as 1,250.00 is kept exactly as
            ''' written, and comparisons between two rents are string comparisons.
            ''' </summary>
            Public Property GrossRent As String
                Get
                    Return GetValue(Of String)("GrossRent")
                End Get
                Set(ByVal value As String)
                    Me("GrossRent") = value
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

            Public Property LastBillingDate As Date
                Get
                    Return GetValue(Of Date)("LastBillingDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastBillingDate") = value
                End Set
            End Property

            Public Property LastPaymentDate As Date
                Get
                    Return GetValue(Of Date)("LastPaymentDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastPaymentDate") = value
                End Set
            End Property

            Public Property LettableArea As String
                Get
                    Return GetValue(Of String)("LettableArea")
                End Get
                Set(ByVal value As String)
                    Me("LettableArea") = value
                End Set
            End Property

            ''' <summary>
            ''' The three Number columns are strings as well. Compared as text, "10" sorts before
            ''' "9", so parse them before ordering or summing.
            ''' </summary>
            Public Property NumberOfMonthOutstanding As String
                Get
                    Return GetValue(Of String)("NumberOfMonthOutstanding")
                End Get
                Set(ByVal value As String)
                    Me("NumberOfMonthOutstanding") = value
                End Set
            End Property

            Public Property NumberOfPaymentFailed As String
                Get
                    Return GetValue(Of String)("NumberOfPaymentFailed")
                End Get
                Set(ByVal value As String)
                    Me("NumberOfPaymentFailed") = value
                End Set
            End Property

            Public Property NumberOfPaymentMake As String
                Get
                    Return GetValue(Of String)("NumberOfPaymentMake")
                End Get
                Set(ByVal value As String)
                    Me("NumberOfPaymentMake") = value
                End Set
            End Property

            Public Property OtherDeposit As String
                Get
                    Return GetValue(Of String)("OtherDeposit")
                End Get
                Set(ByVal value As String)
                    Me("OtherDeposit") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPCode, qParcelCode, qParcelType and qStockCode are plain string columns. qCPCode
            ''' and qStockCode also occur as column names in the other dsProProFo tables, but no
            ''' relation between the tables is declared in this class.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qParcelCode As String
                Get
                    Return GetValue(Of String)("qParcelCode")
                End Get
                Set(ByVal value As String)
                    Me("qParcelCode") = value
                End Set
            End Property

            Public Property qParcelType As String
                Get
                    Return GetValue(Of String)("qParcelType")
                End Get
                Set(ByVal value As String)
                    Me("qParcelType") = value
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

            Public Property RentDeposit As String
                Get
                    Return GetValue(Of String)("RentDeposit")
                End Get
                Set(ByVal value As String)
                    Me("RentDeposit") = value
                End Set
            End Property

            Public Property RentDepositType As String
                Get
                    Return GetValue(Of String)("RentDepositType")
                End Get
                Set(ByVal value As String)
                    Me("RentDepositType") = value
                End Set
            End Property

            ''' <summary>
            ''' RentedFlag holds text rather than a Boolean, unlike PaymentExpiry in
            ''' aaProExpensesPdf, so whatever marker it carries is compared as a string.
            ''' </summary>
            Public Property RentedFlag As String
                Get
                    Return GetValue(Of String)("RentedFlag")
                End Get
                Set(ByVal value As String)
                    Me("RentedFlag") = value
                End Set
            End Property

            Public Property RentFreePeriod As String
                Get
                    Return GetValue(Of String)("RentFreePeriod")
                End Get
                Set(ByVal value As String)
                    Me("RentFreePeriod") = value
                End Set
            End Property

            ''' <summary>
            ''' Last of the twenty columns. A new column needs both a name and type pair in the
            ''' constructor and a property here that uses the same name string.
            ''' </summary>
            Public Property RentPerSF As String
                Get
                    Return GetValue(Of String)("RentPerSF")
                End Get
                Set(ByVal value As String)
                    Me("RentPerSF") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
