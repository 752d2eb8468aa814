' Stand-in for the _AgentOverrideHistory table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Defines a thirty-one-column table and its typed row, with only a constructor and a typed
        ''' row factory on the table side: there is no primary key, no Find method and no Add or
        ''' Remove helper. Rows are filled through properties that read with GetValue(Of T) and
        ''' write through the indexer, using the exact column strings declared in the constructor.
        ''' The column types mix String, Decimal, Int32 and Date, including among the commission and
        ''' tax fields, so check each property's type before combining values.
        ''' </summary>
        Public Class _AgentOverrideHistoryDataTable
            Inherits FendarenDataTable(Of _AgentOverrideHistoryRow)

            Public Sub New()
                ' Sixty-three arguments: the table name followed by thirty-one name/type pairs in
                ' alphabetical order. A dropped or extra argument would shift every later pair and
                ' put names onto the wrong types, so count the pairs when editing.
                MyBase.New("_AgentOverrideHistory", "AccountCAT", GetType(String), "AgencySharingRate", GetType(Decimal), "AgentRank", GetType(String), "CloseDate", GetType(DateTime), "CovenantCode", GetType(String), "CovenantLevel", GetType(Int32), "EntryFlag", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "OverrideBasis", GetType(String), "OverrideComm", GetType(String), "OverrideCommTax", GetType(String), "OverrideRate", GetType(Decimal), "PaymentFlag", GetType(Int32), "PaymentID", GetType(String), "qAgentcode", GetType(String), "qCommAssetClass", GetType(String), "qCurrencyCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qOverrideID", GetType(String), "qStockCode", GetType(String), "qSubAgentcode", GetType(String), "ReferenceNo", GetType(String), "SubAgentRank", GetType(String), "SubAgentSales", GetType(Int32), "SubAgentSalesComm", GetType(String), "SubAgentSalesCommTax", GetType(String), "TaxRate", GetType(Decimal), "TotalSalesComm", GetType(Int32), "TotalSalesCommTax", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Returns the typed row. No Add helper is declared on this table, and nothing in this
            ''' method adds the row to Rows.
            ''' </summary>
            Public Function New_AgentOverrideHistoryRow() As _AgentOverrideHistoryRow
                Return CType(NewRow(), _AgentOverrideHistoryRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one property per column, thirty-one in all, listed in the same order as
        ''' the constructor.
        ''' </summary>
        Public Class _AgentOverrideHistoryRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend scope stops code outside this assembly from constructing rows directly; they
            ''' come through New_AgentOverrideHistoryRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccountCAT As String
                Get
                    Return GetValue(Of String)("AccountCAT")
                End Get
                Set(ByVal value As String)
                    Me("AccountCAT") = value
                End Set
            End Property

            ''' <summary>
            ''' AgencySharingRate, OverrideRate and TaxRate are the Decimal columns of this table,
            ''' so they keep base-ten fractions exact.
            ''' </summary>
            Public Property AgencySharingRate As Decimal
                Get
                    Return GetValue(Of Decimal)("AgencySharingRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("AgencySharingRate") = value
                End Set
            End Property

            Public Property AgentRank As String
                Get
                    Return GetValue(Of String)("AgentRank")
                End Get
                Set(ByVal value As String)
                    Me("AgentRank") = value
                End Set
            End Property

            ''' <summary>
            ''' CloseDate and KeyInDate are the only date columns. Both are exposed as Date, the
            ''' Visual Basic alias for DateTime.
            ''' </summary>
            Public Property CloseDate As Date
                Get
                    Return GetValue(Of Date)("CloseDate")
                End Get
                Set(ByVal value As Date)
                    Me("CloseDate") = value
                End Set
            End Property

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property

            ''' <summary>
            ''' CovenantLevel is Int32 while CovenantCode is String. The two are set independently,
            ''' and nothing here keeps them consistent.
            ''' </summary>
            Public Property CovenantLevel As Integer
                Get
                    Return GetValue(Of Integer)("CovenantLevel")
                End Get
                Set(ByVal value As Integer)
                    Me("CovenantLevel") = value
                End Set
            End Property

            ''' <summary>
            ''' EntryFlag and PaymentFlag are Int32 columns exposed as Integer, and nothing in this
            ''' class limits them to particular values.
            ''' </summary>
            Public Property EntryFlag As Integer
                Get
                    Return GetValue(Of Integer)("EntryFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("EntryFlag") = value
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

            Public Property OverrideBasis As String
                Get
                    Return GetValue(Of String)("OverrideBasis")
                End Get
                Set(ByVal value As String)
                    Me("OverrideBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' OverrideComm, OverrideCommTax, SubAgentSalesComm and SubAgentSalesCommTax are String
            ''' columns. TaxRate is Decimal, and TotalSalesComm and TotalSalesCommTax are Int32.
            ''' Arithmetic across these fields needs explicit conversion, and a String that does not
            ''' parse as a number fails at that conversion, not when it is stored.
            ''' </summary>
            Public Property OverrideComm As String
                Get
                    Return GetValue(Of String)("OverrideComm")
                End Get
                Set(ByVal value As String)
                    Me("OverrideComm") = value
                End Set
            End Property

            Public Property OverrideCommTax As String
                Get
                    Return GetValue(Of String)("OverrideCommTax")
                End Get
                Set(ByVal value As String)
                    Me("OverrideCommTax") = value
                End Set
            End Property

            Public Property OverrideRate As Decimal
                Get
                    Return GetValue(Of Decimal)("OverrideRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("OverrideRate") = value
                End Set
            End Property

            Public Property PaymentFlag As Integer
                Get
                    Return GetValue(Of Integer)("PaymentFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("PaymentFlag") = value
                End Set
            End Property

            Public Property PaymentID As String
                Get
                    Return GetValue(Of String)("PaymentID")
                End Get
                Set(ByVal value As String)
                    Me("PaymentID") = value
                End Set
            End Property

            ''' <summary>
            ''' The column and property are spelled qAgentcode with a lower-case c, as is
            ''' qSubAgentcode below. The other tables in this dataset that carry these columns spell
            ''' them qAgentCode and qSubAgentCode, so code that copies between tables by column name
            ''' must use each table's own spelling.
            ''' </summary>
            Public Property qAgentcode As String
                Get
                    Return GetValue(Of String)("qAgentcode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentcode") = value
                End Set
            End Property

            Public Property qCommAssetClass As String
                Get
                    Return GetValue(Of String)("qCommAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qCommAssetClass") = value
                End Set
            End Property

            ''' <summary>
            ''' qCurrencyCode is a plain String, and this property neither checks nor normalises the
            ''' code.
            ''' </summary>
            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qEventTrxID, qFundCode, qOverrideID and qStockCode are String columns, and the table
            ''' declares no key or uniqueness. As far as this class is concerned, the same
            ''' qOverrideID may appear on several rows.
            ''' </summary>
            Public Property qEventTrxID As String
                Get
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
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

            Public Property qOverrideID As String
                Get
                    Return GetValue(Of String)("qOverrideID")
                End Get
                Set(ByVal value As String)
                    Me("qOverrideID") = value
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

            Public Property qSubAgentcode As String
                Get
                    Return GetValue(Of String)("qSubAgentcode")
                End Get
                Set(ByVal value As String)
                    Me("qSubAgentcode") = value
                End Set
            End Property

            Public Property ReferenceNo As String
                Get
                    Return GetValue(Of String)("ReferenceNo")
                End Get
                Set(ByVal value As String)
                    Me("ReferenceNo") = value
                End Set
            End Property

            Public Property SubAgentRank As String
                Get
                    Return GetValue(Of String)("SubAgentRank")
                End Get
                Set(ByVal value As String)
                    Me("SubAgentRank") = value
                End Set
            End Property

            ''' <summary>
            ''' SubAgentSales is Int32, so it holds whole numbers only. A Decimal or Double value
            ''' must be converted first, and CInt rounds halves to even, so 2.5 becomes 2 and 3.5
            ''' becomes 4.
            ''' </summary>
            Public Property SubAgentSales As Integer
                Get
                    Return GetValue(Of Integer)("SubAgentSales")
                End Get
                Set(ByVal value As Integer)
                    Me("SubAgentSales") = value
                End Set
            End Property

            Public Property SubAgentSalesComm As String
                Get
                    Return GetValue(Of String)("SubAgentSalesComm")
                End Get
                Set(ByVal value As String)
                    Me("SubAgentSalesComm") = value
                End Set
            End Property

            Public Property SubAgentSalesCommTax As String
                Get
                    Return GetValue(Of String)("SubAgentSalesCommTax")
                End Get
                Set(ByVal value As String)
                    Me("SubAgentSalesCommTax") = value
                End Set
            End Property

            ''' <summary>
            ''' TaxRate is Decimal, while the tax amount fields are String or Int32. A computed tax
            ''' must be converted to each field's own type before it is stored.
            ''' </summary>
            Public Property TaxRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TaxRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("TaxRate") = value
                End Set
            End Property

            Public Property TotalSalesComm As Integer
                Get
                    Return GetValue(Of Integer)("TotalSalesComm")
                End Get
                Set(ByVal value As Integer)
                    Me("TotalSalesComm") = value
                End Set
            End Property

            ''' <summary>
            ''' TotalSalesCommTax, like TotalSalesComm, is Int32, so the totals stored here are
            ''' whole numbers only.
            ''' </summary>
            Public Property TotalSalesCommTax As Integer
                Get
                    Return GetValue(Of Integer)("TotalSalesCommTax")
                End Get
                Set(ByVal value As Integer)
                    Me("TotalSalesCommTax") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
