' Stand-in for the aaDerSecurityPdf table of the typed dataset dsSDFDer (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFDer

        ''' <summary>
        ''' Typed table of 31 columns whose types mix String, DateTime, Decimal and Int32. Its row
        ''' class exposes every column as a property of the type declared here, so a value copied
        ''' between two columns of different types needs converting first.
        ''' </summary>
        Public Class aaDerSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaDerSecurityPdfRow)

            Public Sub New()
                ' The call passes 63 arguments: the table name, then 31 name/type pairs in column
                ' order. These are the same strings the row properties use, matched only at run
                ' time. A rename or type change must be made in this list and in the matching
                ' property together, or reads and writes fail because the column is not found or
                ' the value does not convert.
                MyBase.New("aaDerSecurityPdf", "qDerLink", GetType(String), "qStockCode", GetType(String), "qDerType", GetType(String), "qCPCode", GetType(String), "Exchange", GetType(String), "IssueDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "GuaranteedEndDate", GetType(DateTime), "fPriceMultiple", GetType(Decimal), "iContractMultiple", GetType(Int32), "mnSpotMthDep", GetType(Int32), "mnBackMthDep", GetType(Int32), "mnSpreadDep", GetType(Int32), "mnClearingFee", GetType(Decimal), "iMaxContractLimit", GetType(Decimal), "vaOptType_PutCall", GetType(String), "vaOptType_AE", GetType(String), "fStrikePrice", GetType(Decimal), "vaLinkedAsset", GetType(String), "fIntRate", GetType(Decimal), "dtLCD", GetType(DateTime), "dtNCD", GetType(DateTime), "qCurrencyCode", GetType(String), "qFloatCurrency", GetType(String), "iFrecuency", GetType(Int32), "iTotalObsPeriod", GetType(Int32), "DerDescription", GetType(String), "Basis", GetType(Int32), "qCurrencyPair", GetType(String), "vaFloatIndex", GetType(String), "iCalcMethod", GetType(Int32))
            End Sub

            Public Function NewaaDerSecurityPdfRow() As aaDerSecurityPdfRow
                ' The new row is detached: it holds the columns' defaults and joins Rows only when
                ' the caller adds it. The cast throws InvalidCastException if NewRow builds any
                ' other row class.
                Return CType(NewRow(), aaDerSecurityPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Every property below passes its own name to the row's string indexer. Setting one on a
        ''' row already in the table raises the column-change events and, after AcceptChanges, moves
        ''' the row to the Modified state.
        ''' </summary>
        Public Class aaDerSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Basis is Int32, so assigning Nothing stores 0 rather than a database null. To leave
            ''' the column null, assign DBNull.Value through the row indexer instead.
            ''' </summary>
            Public Property Basis As Integer
                Get
                    Return GetValue(Of Integer)("Basis")
                End Get
                Set(ByVal value As Integer)
                    Me("Basis") = value
                End Set
            End Property

            Public Property DerDescription As String
                Get
                    Return GetValue(Of String)("DerDescription")
                End Get
                Set(ByVal value As String)
                    Me("DerDescription") = value
                End Set
            End Property

            Public Property Exchange As String
                Get
                    Return GetValue(Of String)("Exchange")
                End Get
                Set(ByVal value As String)
                    Me("Exchange") = value
                End Set
            End Property

            ''' <summary>
            ''' GuaranteedEndDate, IssueDate and MaturityDate are DateTime columns. Assigning
            ''' Nothing stores Date.MinValue, 1 January of year 1, which a reader cannot tell apart
            ''' from a real date the way it could a null.
            ''' </summary>
            Public Property GuaranteedEndDate As Date
                Get
                    Return GetValue(Of Date)("GuaranteedEndDate")
                End Get
                Set(ByVal value As Date)
                    Me("GuaranteedEndDate") = value
                End Set
            End Property

            Public Property IssueDate As Date
                Get
                    Return GetValue(Of Date)("IssueDate")
                End Get
                Set(ByVal value As Date)
                    Me("IssueDate") = value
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
            ''' dtLCD and dtNCD follow the same DateTime rule as the dates above: Nothing becomes
            ''' Date.MinValue, not a null.
            ''' </summary>
            Public Property dtLCD As Date
                Get
                    Return GetValue(Of Date)("dtLCD")
                End Get
                Set(ByVal value As Date)
                    Me("dtLCD") = value
                End Set
            End Property

            Public Property dtNCD As Date
                Get
                    Return GetValue(Of Date)("dtNCD")
                End Get
                Set(ByVal value As Date)
                    Me("dtNCD") = value
                End Set
            End Property

            ''' <summary>
            ''' fIntRate, fPriceMultiple and fStrikePrice are Decimal, so a value such as 2.35 is
            ''' kept exactly as 2.35, which a Double column could not promise.
            ''' </summary>
            Public Property fIntRate As Decimal
                Get
                    Return GetValue(Of Decimal)("fIntRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("fIntRate") = value
                End Set
            End Property

            Public Property fPriceMultiple As Decimal
                Get
                    Return GetValue(Of Decimal)("fPriceMultiple")
                End Get
                Set(ByVal value As Decimal)
                    Me("fPriceMultiple") = value
                End Set
            End Property

            Public Property fStrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("fStrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("fStrikePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' iCalcMethod, iContractMultiple, iFrecuency and iTotalObsPeriod are Int32 and cannot
            ''' hold fractions. If a caller converts with CInt, 2.5 becomes 2 and 3.5 becomes 4,
            ''' since VB rounds halves to even.
            ''' </summary>
            Public Property iCalcMethod As Integer
                Get
                    Return GetValue(Of Integer)("iCalcMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("iCalcMethod") = value
                End Set
            End Property

            Public Property iContractMultiple As Integer
                Get
                    Return GetValue(Of Integer)("iContractMultiple")
                End Get
                Set(ByVal value As Integer)
                    Me("iContractMultiple") = value
                End Set
            End Property

            Public Property iFrecuency As Integer
                Get
                    Return GetValue(Of Integer)("iFrecuency")
                End Get
                Set(ByVal value As Integer)
                    Me("iFrecuency") = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the other i-prefixed columns, iMaxContractLimit is Decimal in both the
            ''' constructor and this property, so it can hold a limit such as 10.5. Keep the two
            ''' declarations in step if either changes.
            ''' </summary>
            Public Property iMaxContractLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("iMaxContractLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("iMaxContractLimit") = value
                End Set
            End Property

            Public Property iTotalObsPeriod As Integer
                Get
                    Return GetValue(Of Integer)("iTotalObsPeriod")
                End Get
                Set(ByVal value As Integer)
                    Me("iTotalObsPeriod") = value
                End Set
            End Property

            Public Property mnBackMthDep As Integer
                Get
                    Return GetValue(Of Integer)("mnBackMthDep")
                End Get
                Set(ByVal value As Integer)
                    Me("mnBackMthDep") = value
                End Set
            End Property

            ''' <summary>
            ''' mnClearingFee is Decimal, while mnSpotMthDep, mnBackMthDep and mnSpreadDep are
            ''' Int32. Only the fee can carry a fraction such as 1.25; the other three must be whole
            ''' numbers.
            ''' </summary>
            Public Property mnClearingFee As Decimal
                Get
                    Return GetValue(Of Decimal)("mnClearingFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("mnClearingFee") = value
                End Set
            End Property

            Public Property mnSpotMthDep As Integer
                Get
                    Return GetValue(Of Integer)("mnSpotMthDep")
                End Get
                Set(ByVal value As Integer)
                    Me("mnSpotMthDep") = value
                End Set
            End Property

            Public Property mnSpreadDep As Integer
                Get
                    Return GetValue(Of Integer)("mnSpreadDep")
                End Get
                Set(ByVal value As Integer)
                    Me("mnSpreadDep") = value
                End Set
            End Property

            ''' <summary>
            ''' The q- and va-prefixed columns are strings. For a table outside a DataSet,
            ''' DataTable.Select compares them case-insensitively by default, since CaseSensitive
            ''' starts False, so "abc" matches "ABC".
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            Public Property qCurrencyPair As String
                Get
                    Return GetValue(Of String)("qCurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyPair") = value
                End Set
            End Property

            Public Property qDerLink As String
                Get
                    Return GetValue(Of String)("qDerLink")
                End Get
                Set(ByVal value As String)
                    Me("qDerLink") = value
                End Set
            End Property

            Public Property qDerType As String
                Get
                    Return GetValue(Of String)("qDerType")
                End Get
                Set(ByVal value As String)
                    Me("qDerType") = value
                End Set
            End Property

            Public Property qFloatCurrency As String
                Get
                    Return GetValue(Of String)("qFloatCurrency")
                End Get
                Set(ByVal value As String)
                    Me("qFloatCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode has the same name and String type in the _Limit_StockAttribute and
            ''' aaEqtSecurityPdf tables, so rows can be matched across them by comparing this value.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property vaFloatIndex As String
                Get
                    Return GetValue(Of String)("vaFloatIndex")
                End Get
                Set(ByVal value As String)
                    Me("vaFloatIndex") = value
                End Set
            End Property

            Public Property vaLinkedAsset As String
                Get
                    Return GetValue(Of String)("vaLinkedAsset")
                End Get
                Set(ByVal value As String)
                    Me("vaLinkedAsset") = value
                End Set
            End Property

            ''' <summary>
            ''' vaOptType_AE and vaOptType_PutCall are plain strings. These setters store whatever
            ''' text is given and do not limit it to a fixed set of values.
            ''' </summary>
            Public Property vaOptType_AE As String
                Get
                    Return GetValue(Of String)("vaOptType_AE")
                End Get
                Set(ByVal value As String)
                    Me("vaOptType_AE") = value
                End Set
            End Property

            Public Property vaOptType_PutCall As String
                Get
                    Return GetValue(Of String)("vaOptType_PutCall")
                End Get
                Set(ByVal value As String)
                    Me("vaOptType_PutCall") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
