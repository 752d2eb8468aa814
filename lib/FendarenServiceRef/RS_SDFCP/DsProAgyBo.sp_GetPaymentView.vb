' Stand-in for the sp_GetPaymentView table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table of twenty columns, each with a same-named property on sp_GetPaymentViewRow.
        ''' </summary>
        Public Class sp_GetPaymentViewDataTable
            Inherits FendarenDataTable(Of sp_GetPaymentViewRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. Amount is the only Decimal
                ' column and PayDate the only DateTime column, and the other eighteen are String.
                ' VoucherNo is also a String column in pvGetAgentPaymentTrnData, so rows of the
                ' two tables can be matched on it by text.
                MyBase.New("sp_GetPaymentView", "Amount", GetType(Decimal), "BankAccName", GetType(String), "BICCode", GetType(String), "DebittingBankAcc", GetType(String), "IDType", GetType(String), "PayDate", GetType(DateTime), "PaymentEntity", GetType(String), "PaymentNo", GetType(String), "PaymentType", GetType(String), "qBankAcc", GetType(String), "qCode", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String), "qID", GetType(String), "qName", GetType(String), "qTranID", GetType(String), "qTrnCode", GetType(String), "StockName", GetType(String), "TrnDesc", GetType(String), "VoucherNo", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row with this schema, which must be added to Rows to become part
            ''' of the table. CType throws InvalidCastException if the base builds another row type.
            ''' </summary>
            Public Function Newsp_GetPaymentViewRow() As sp_GetPaymentViewRow
                Return CType(NewRow(), sp_GetPaymentViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Getters read through GetValue(Of T) and setters write through the name indexer, using
        ''' the column name from the constructor in both places.
        ''' </summary>
        Public Class sp_GetPaymentViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This Friend constructor is fed by the table's DataRowBuilder, so rows are created
            ''' through Newsp_GetPaymentViewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This Decimal property sits over a Decimal column, so values round-trip without
            ''' conversion, and it matches Amount in sp_GetPaymentFileView.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    ' Writing to an attached Unchanged row changes its RowState to Modified and
                    ' raises the table's column change events. The same holds for every setter
                    ' below.
                    Me("Amount") = value
                End Set
            End Property

            Public Property BankAccName As String
                Get
                    Return GetValue(Of String)("BankAccName")
                End Get
                Set(ByVal value As String)
                    Me("BankAccName") = value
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

            Public Property DebittingBankAcc As String
                Get
                    Return GetValue(Of String)("DebittingBankAcc")
                End Get
                Set(ByVal value As String)
                    Me("DebittingBankAcc") = value
                End Set
            End Property

            Public Property IDType As String
                Get
                    Return GetValue(Of String)("IDType")
                End Get
                Set(ByVal value As String)
                    Me("IDType") = value
                End Set
            End Property

            ''' <summary>
            ''' PayDate is the only date column here. sp_GetPaymentFileView calls its date column
            ''' PaymentDate and also has UploadDate, so date fields must be mapped by name when
            ''' moving data between them.
            ''' </summary>
            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Of the two payment views, only this table has PaymentEntity.
            ''' </summary>
            Public Property PaymentEntity As String
                Get
                    Return GetValue(Of String)("PaymentEntity")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntity") = value
                End Set
            End Property

            Public Property PaymentNo As String
                Get
                    Return GetValue(Of String)("PaymentNo")
                End Get
                Set(ByVal value As String)
                    Me("PaymentNo") = value
                End Set
            End Property

            Public Property PaymentType As String
                Get
                    Return GetValue(Of String)("PaymentType")
                End Get
                Set(ByVal value As String)
                    Me("PaymentType") = value
                End Set
            End Property

            ''' <summary>
            ''' qBankAcc, qCode, qID and qName exist here but not in sp_GetPaymentFileView, and
            ''' writing those names on that table's rows throws ArgumentException.
            ''' </summary>
            Public Property qBankAcc As String
                Get
                    Return GetValue(Of String)("qBankAcc")
                End Get
                Set(ByVal value As String)
                    Me("qBankAcc") = value
                End Set
            End Property

            Public Property qCode As String
                Get
                    Return GetValue(Of String)("qCode")
                End Get
                Set(ByVal value As String)
                    Me("qCode") = value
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
            ''' This column has the same name and String type in _AgentTrailerCommSdf and
            ''' sp_GetPaymentFileView.
            ''' </summary>
            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property qID As String
                Get
                    Return GetValue(Of String)("qID")
                End Get
                Set(ByVal value As String)
                    Me("qID") = value
                End Set
            End Property

            Public Property qName As String
                Get
                    Return GetValue(Of String)("qName")
                End Get
                Set(ByVal value As String)
                    Me("qName") = value
                End Set
            End Property

            ''' <summary>
            ''' qTranID is a String column here, in sp_GetPaymentFileView and in
            ''' pvGetAgentPaymentTrnData, so comparisons on it are text comparisons and "100" does
            ''' not match "0100".
            ''' </summary>
            Public Property qTranID As String
                Get
                    Return GetValue(Of String)("qTranID")
                End Get
                Set(ByVal value As String)
                    Me("qTranID") = value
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

            ''' <summary>
            ''' StockName has the same name and type in sp_GetPaymentFileView.
            ''' </summary>
            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            Public Property TrnDesc As String
                Get
                    Return GetValue(Of String)("TrnDesc")
                End Get
                Set(ByVal value As String)
                    Me("TrnDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' VoucherNo is text, so "9" sorts after "10" when ordering by this column.
            ''' </summary>
            Public Property VoucherNo As String
                Get
                    Return GetValue(Of String)("VoucherNo")
                End Get
                Set(ByVal value As String)
                    ' The setter stores the text without any validation.
                    Me("VoucherNo") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
