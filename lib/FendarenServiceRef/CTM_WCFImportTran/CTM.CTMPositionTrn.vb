' Stand-in for the CTMPositionTrn table of the typed dataset CTM (CTM_WCFImportTran service reference).
Namespace CTM_WCFImportTran
    Partial Public Class CTM

        ''' <summary>
        ''' A typed table for the rows that GetTransactionByBrokerClientTradeDateCycle returns.
        ''' FendarenDataTable supplies the typed indexer, Count, enumeration and the reading of the
        ''' table sent by the service.
        ''' </summary>
        Public Class CTMPositionTrnDataTable
            Inherits FendarenDataTable(Of CTMPositionTrnRow)

            Public Sub New()
                ' Columns are given as name, type pairs. AllocationCommission, GST and StampDuty
                ' are String, while the other amounts are Decimal. No primary key is set, so
                ' Rows.Find and FindRow cannot be used on this table.
                MyBase.New("CTMPositionTrn", "AllocationCommission", GetType(String), "AllocationGrossProceed", GetType(Decimal), "AllocationNetProceed", GetType(Decimal), "AllocationQuantity", GetType(Decimal), "Block_Commission", GetType(Decimal), "Block_GrossProceed", GetType(Decimal), "Block_Quantity", GetType(Decimal), "ClearingFee", GetType(Decimal), "DealPrice", GetType(Decimal), "GST", GetType(String), "OtherFee", GetType(Decimal), "SettCurrency", GetType(String), "SettleDate", GetType(DateTime), "StampDuty", GetType(String), "TradeDate", GetType(DateTime), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow goes through the base NewRowFromBuilder, which builds a CTMPositionTrnRow, so
            ''' the cast holds. The new row stays detached until it is added with Rows.Add.
            ''' </summary>
            Public Function NewCTMPositionTrnRow() As CTMPositionTrnRow
                Return CType(NewRow(), CTMPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads through GetValue, so a DBNull column throws StrongTypingException
        ''' naming the column and table instead of giving a default. Check IsNull first wherever a
        ''' value may be missing.
        ''' </summary>
        Public Class CTMPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend, yet the base table still reaches it through Activator
            ''' with NonPublic binding flags.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This is text, not a number: parse it before doing arithmetic with the Decimal
            ''' amounts.
            ''' </summary>
            Public Property AllocationCommission As String
                Get
                    Return GetValue(Of String)("AllocationCommission")
                End Get
                Set(ByVal value As String)
                    ' Writes through the DataRow indexer, so the column's type is enforced and the
                    ' table's column change events fire.
                    Me("AllocationCommission") = value
                End Set
            End Property

            ''' <summary>
            ''' A DBNull value throws rather than reading as 0.
            ''' </summary>
            Public Property AllocationGrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationGrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationGrossProceed") = value
                End Set
            End Property

            Public Property AllocationNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationNetProceed") = value
                End Set
            End Property

            Public Property AllocationQuantity As Decimal
                Get
                    Return GetValue(Of Decimal)("AllocationQuantity")
                End Get
                Set(ByVal value As Decimal)
                    Me("AllocationQuantity") = value
                End Set
            End Property

            Public Property Block_Commission As Decimal
                Get
                    Return GetValue(Of Decimal)("Block_Commission")
                End Get
                Set(ByVal value As Decimal)
                    Me("Block_Commission") = value
                End Set
            End Property

            Public Property Block_GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("Block_GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("Block_GrossProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' Kept beside AllocationQuantity as a separate column; nothing in this row relates the
            ''' two quantities.
            ''' </summary>
            Public Property Block_Quantity As Decimal
                Get
                    Return GetValue(Of Decimal)("Block_Quantity")
                End Get
                Set(ByVal value As Decimal)
                    Me("Block_Quantity") = value
                End Set
            End Property

            Public Property ClearingFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ClearingFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ClearingFee") = value
                End Set
            End Property

            Public Property DealPrice As Decimal
                Get
                    ' Decimal keeps the price exact, without the binary rounding a Double would
                    ' add.
                    Return GetValue(Of Decimal)("DealPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("DealPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' A String, like AllocationCommission and StampDuty.
            ''' </summary>
            Public Property GST As String
                Get
                    Return GetValue(Of String)("GST")
                End Get
                Set(ByVal value As String)
                    Me("GST") = value
                End Set
            End Property

            ''' <summary>
            ''' Throws on DBNull, like the other Decimal amounts.
            ''' </summary>
            Public Property OtherFee As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherFee") = value
                End Set
            End Property

            ''' <summary>
            ''' Read as stored, with no trimming or case change applied.
            ''' </summary>
            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' A DBNull date throws; no placeholder such as StrNull2EmptyDate is substituted.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            Public Property StampDuty As String
                Get
                    Return GetValue(Of String)("StampDuty")
                End Get
                Set(ByVal value As String)
                    Me("StampDuty") = value
                End Set
            End Property

            ''' <summary>
            ''' Handled the same way as SettleDate.
            ''' </summary>
            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode, qStockCode and qTrnCode are all strings, read as stored.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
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

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
