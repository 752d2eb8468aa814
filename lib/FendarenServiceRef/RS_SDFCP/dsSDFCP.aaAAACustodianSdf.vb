' Stand-in for the aaAAACustodianSdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Typed table whose schema comes only from the base constructor call below. No primary key
        ''' is declared here, so several rows may share the same fund, country and counterparty
        ''' codes.
        ''' </summary>
        Public Class aaAAACustodianSdfDataTable
            Inherits FendarenDataTable(Of aaAAACustodianSdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate between a column name and a column
                ' type. Each row property looks up its column by the exact string given here, so
                ' renaming a column means changing both places. SellTranFee and TranFee are String
                ' columns, so callers must convert them before any arithmetic.
                MyBase.New("aaAAACustodianSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCountryID", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "SellTranFee", GetType(String), "SettCurrency", GetType(String), "TranFee", GetType(String))
            End Sub

            ''' <summary>
            ''' Builds a row with this table's schema and casts it to the typed row. The cast
            ''' succeeds only if the base table creates aaAAACustodianSdfRow instances. Nothing here
            ''' adds the row to the table; callers fill it and add it themselves.
            ''' </summary>
            Public Function NewaaAAACustodianSdfRow() As aaAAACustodianSdfRow
                Return CType(NewRow(), aaAAACustodianSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row over the columns above. Getters read through GetValue(Of T) and setters write
        ''' through the string indexer, both keyed by the column names from the table constructor.
        ''' </summary>
        Public Class aaAAACustodianSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, so outside callers obtain rows from
            ''' NewaaAAACustodianSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date property over the DateTime column KeyInDate. What it returns for a null cell
            ''' depends on GetValue(Of Date).
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qCountryID As String
                Get
                    Return GetValue(Of String)("qCountryID")
                End Get
                Set(ByVal value As String)
                    Me("qCountryID") = value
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

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The fee is stored and returned as text, exactly as the String column holds it. No
            ''' numeric check is made on either get or set.
            ''' </summary>
            Public Property SellTranFee As String
                Get
                    Return GetValue(Of String)("SellTranFee")
                End Get
                Set(ByVal value As String)
                    Me("SellTranFee") = value
                End Set
            End Property

            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            Public Property TranFee As String
                Get
                    Return GetValue(Of String)("TranFee")
                End Get
                Set(ByVal value As String)
                    Me("TranFee") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
