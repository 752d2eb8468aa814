' Stand-in for the aaEqtCPExchangeFeeRatePdf table of the typed dataset dsSDFEquity (RS_SDFEquity service reference).
Namespace RS_SDFEquity
    Partial Public Class dsSDFEquity

        ''' <summary>
        ''' Typed table for exchange-fee rate rows. The generic argument fixes the row class that
        ''' NewaaEqtCPExchangeFeeRatePdfRow casts to and that the rows expose.
        ''' </summary>
        Public Class aaEqtCPExchangeFeeRatePdfDataTable
            Inherits FendarenDataTable(Of aaEqtCPExchangeFeeRatePdfRow)

            Public Sub New()
                ' The arguments are the table name followed by eleven column name/type pairs, in
                ' column order. Each name here must match the string literal used by the matching
                ' row property, because the row finds every value by that string. The fee, tax and
                ' levy columns are typed String, so any numeric use of them needs the caller to
                ' parse. KeyInDate is the only DateTime column.
                MyBase.New("aaEqtCPExchangeFeeRatePdf", "ClearingFee", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCPCode", GetType(String), "qExchgCode", GetType(String), "SalesTax", GetType(String), "SoftCommission", GetType(String), "StampDuty", GetType(String), "TransactionLevy", GetType(String), "TransactionLevyAppliesTo", GetType(String), "VATF", GetType(String))
            End Sub

            Public Function NewaaEqtCPExchangeFeeRatePdfRow() As aaEqtCPExchangeFeeRatePdfRow
                ' CType throws InvalidCastException if NewRow produces any other row class. This
                ' factory therefore works only while the base table builds its rows as
                ' aaEqtCPExchangeFeeRatePdfRow.
                Return CType(NewRow(), aaEqtCPExchangeFeeRatePdfRow)
            End Function
        End Class

        Public Class aaEqtCPExchangeFeeRatePdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, and code outside System.Data cannot create a
            ''' DataRowBuilder. Callers therefore obtain rows from the table's row factory, not with
            ''' New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property reads through GetValue with the column name and the column's type,
            ''' and writes through the row's string indexer. If a column is renamed in the table
            ''' constructor and both literals here are not changed with it, the property fails at
            ''' run time, not at compile time.
            ''' </summary>
            Public Property ClearingFee As String
                Get
                    Return GetValue(Of String)("ClearingFee")
                End Get
                Set(ByVal value As String)
                    Me("ClearingFee") = value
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

            ''' <summary>
            ''' KeyInDate is the only non-String member. Date is the VB name for DateTime, so the
            ''' getter's type argument agrees with the column type declared in the table.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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

            Public Property qExchgCode As String
                Get
                    Return GetValue(Of String)("qExchgCode")
                End Get
                Set(ByVal value As String)
                    Me("qExchgCode") = value
                End Set
            End Property

            Public Property SalesTax As String
                Get
                    Return GetValue(Of String)("SalesTax")
                End Get
                Set(ByVal value As String)
                    Me("SalesTax") = value
                End Set
            End Property

            Public Property SoftCommission As String
                Get
                    Return GetValue(Of String)("SoftCommission")
                End Get
                Set(ByVal value As String)
                    Me("SoftCommission") = value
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
            ''' TransactionLevy and TransactionLevyAppliesTo are separate String columns with their
            ''' own literals. Editing one property's literal does not affect the other.
            ''' </summary>
            Public Property TransactionLevy As String
                Get
                    Return GetValue(Of String)("TransactionLevy")
                End Get
                Set(ByVal value As String)
                    Me("TransactionLevy") = value
                End Set
            End Property

            Public Property TransactionLevyAppliesTo As String
                Get
                    Return GetValue(Of String)("TransactionLevyAppliesTo")
                End Get
                Set(ByVal value As String)
                    Me("TransactionLevyAppliesTo") = value
                End Set
            End Property

            ''' <summary>
            ''' The property and column name VATF are used exactly as written. The literal here and
            ''' the name in the table constructor must stay identical.
            ''' </summary>
            Public Property VATF As String
                Get
                    Return GetValue(Of String)("VATF")
                End Get
                Set(ByVal value As String)
                    Me("VATF") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
