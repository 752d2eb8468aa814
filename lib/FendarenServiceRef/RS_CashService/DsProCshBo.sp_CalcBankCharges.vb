' Stand-in for the sp_CalcBankCharges table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class sp_CalcBankChargesDataTable
            Inherits FendarenDataTable(Of sp_CalcBankChargesRow)

            Public Sub New()
                ' Declares nine columns. All of them except the column named Select get a typed
                ' property below, so Select is reached by name through the row indexer.
                MyBase.New("sp_CalcBankCharges", "Amount", GetType(Decimal), "BankCharges", GetType(Decimal), "FundName", GetType(String), "FundPrefix", GetType(String), "PaymentEntity", GetType(String), "qCPCode", GetType(String), "qEventTrxId", GetType(String), "qFundCode", GetType(String), "Select", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row. This table has no Add helper, so attach the row with
            ''' Rows.Add.
            ''' </summary>
            Public Function Newsp_CalcBankChargesRow() As sp_CalcBankChargesRow
                Return CType(NewRow(), sp_CalcBankChargesRow)
            End Function
        End Class

        Public Class sp_CalcBankChargesRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows are created through Newsp_CalcBankChargesRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Amount and BankCharges are both Decimal, so Amount minus BankCharges, for example
            ''' 1000.00 - 12.50, gives exactly 987.50 with no binary rounding.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    Me("Amount") = value
                End Set
            End Property

            Public Property BankCharges As Decimal
                Get
                    Return GetValue(Of Decimal)("BankCharges")
                End Get
                Set(ByVal value As Decimal)
                    Me("BankCharges") = value
                End Set
            End Property

            ''' <summary>
            ''' FundName and FundPrefix are plain String columns, and their setters store the value
            ''' as given.
            ''' </summary>
            Public Property FundName As String
                Get
                    Return GetValue(Of String)("FundName")
                End Get
                Set(ByVal value As String)
                    Me("FundName") = value
                End Set
            End Property

            Public Property FundPrefix As String
                Get
                    Return GetValue(Of String)("FundPrefix")
                End Get
                Set(ByVal value As String)
                    Me("FundPrefix") = value
                End Set
            End Property

            ''' <summary>
            ''' PaymentEntity and qCPCode are String columns; columns with the same names and type
            ''' appear in other DsProCshBo tables.
            ''' </summary>
            Public Property PaymentEntity As String
                Get
                    Return GetValue(Of String)("PaymentEntity")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntity") = value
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

            ''' <summary>
            ''' The lookup string must stay qEventTrxId, with a lower-case d, to match the
            ''' constructor. The other tables spell this column qEventTrxID.
            ''' </summary>
            Public Property qEventTrxId As String
                Get
                    Return GetValue(Of String)("qEventTrxId")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxId") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is String here, as in the other DsProCshBo tables, so values pass between
            ''' them without conversion.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
