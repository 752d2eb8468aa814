' Stand-in for the sp_GetPaymentFileView table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table of twenty-four columns, each with a same-named property on
        ''' sp_GetPaymentFileViewRow.
        ''' </summary>
        Public Class sp_GetPaymentFileViewDataTable
            Inherits FendarenDataTable(Of sp_GetPaymentFileViewRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. Amount is the only Decimal
                ' column, and PaymentDate and UploadDate are the only DateTime columns. All others
                ' are String, including numbers such as PaymentNo and ReferenceNo, so they sort
                ' and compare as text and "10" sorts before "9".
                MyBase.New("sp_GetPaymentFileView", "Amount", GetType(Decimal), "BankAccName", GetType(String), "BeneficiaryBankAcc", GetType(String), "BeneficiaryID", GetType(String), "BeneficiaryName", GetType(String), "BICCode", GetType(String), "DebittingBankAcc", GetType(String), "IDType", GetType(String), "PaymentDate", GetType(DateTime), "PaymentGroupName", GetType(String), "PaymentMode", GetType(String), "PaymentNo", GetType(String), "PaymentType", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String), "qFundCode", GetType(String), "qPaymentID", GetType(String), "qTranID", GetType(String), "qTrnCode", GetType(String), "ReferenceNo", GetType(String), "Status", GetType(String), "StockName", GetType(String), "TrnDesc", GetType(String), "UploadDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Builds a detached row of this schema, and the row is part of the table only after it
            ''' is added to Rows. CType throws InvalidCastException if the base builds another row
            ''' type.
            ''' </summary>
            Public Function Newsp_GetPaymentFileViewRow() As sp_GetPaymentFileViewRow
                Return CType(NewRow(), sp_GetPaymentFileViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Every getter goes through GetValue(Of T) and every setter through the name indexer, with
        ''' the column name written out twice per property. Both copies must match the constructor
        ''' list.
        ''' </summary>
        Public Class sp_GetPaymentFileViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This Friend constructor takes the table's DataRowBuilder, so rows are made through
            ''' Newsp_GetPaymentFileViewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This Decimal property sits over the Decimal Amount column, so no conversion happens
            ''' on either side.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    ' On an attached Unchanged row this write sets RowState to Modified. On a
                    ' detached row it only stores the value.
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

            ''' <summary>
            ''' sp_GetPaymentView has none of the three Beneficiary columns, so these values have
            ''' nowhere to go by name on that table.
            ''' </summary>
            Public Property BeneficiaryBankAcc As String
                Get
                    Return GetValue(Of String)("BeneficiaryBankAcc")
                End Get
                Set(ByVal value As String)
                    Me("BeneficiaryBankAcc") = value
                End Set
            End Property

            Public Property BeneficiaryID As String
                Get
                    Return GetValue(Of String)("BeneficiaryID")
                End Get
                Set(ByVal value As String)
                    Me("BeneficiaryID") = value
                End Set
            End Property

            Public Property BeneficiaryName As String
                Get
                    Return GetValue(Of String)("BeneficiaryName")
                End Get
                Set(ByVal value As String)
                    Me("BeneficiaryName") = value
                End Set
            End Property

            ''' <summary>
            ''' Amount, BankAccName, DebittingBankAcc, IDType, PaymentNo, PaymentType, StockName,
            ''' TrnDesc, qCPCode, qCurrencyCode, qTranID and qTrnCode have the same name and type in
            ''' sp_GetPaymentView, as this column does. Values in these columns can be copied across
            ''' by name.
            ''' </summary>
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
            ''' The DateTime column is returned as a Date. sp_GetPaymentView names its date column
            ''' PayDate, so code copying between the two must map the names.
            ''' </summary>
            Public Property PaymentDate As Date
                Get
                    Return GetValue(Of Date)("PaymentDate")
                End Get
                Set(ByVal value As Date)
                    Me("PaymentDate") = value
                End Set
            End Property

            ''' <summary>
            ''' PaymentGroupName and PaymentMode have no column in sp_GetPaymentView, and writing
            ''' them by name on that table's rows throws ArgumentException.
            ''' </summary>
            Public Property PaymentGroupName As String
                Get
                    Return GetValue(Of String)("PaymentGroupName")
                End Get
                Set(ByVal value As String)
                    Me("PaymentGroupName") = value
                End Set
            End Property

            Public Property PaymentMode As String
                Get
                    Return GetValue(Of String)("PaymentMode")
                End Get
                Set(ByVal value As String)
                    Me("PaymentMode") = value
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

            ''' <summary>
            ''' qFundCode and qPaymentID exist only here. sp_GetPaymentView carries qCode and qID,
            ''' which the indexer treats as different columns.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qPaymentID As String
                Get
                    Return GetValue(Of String)("qPaymentID")
                End Get
                Set(ByVal value As String)
                    Me("qPaymentID") = value
                End Set
            End Property

            ''' <summary>
            ''' qTranID is also a String column in pvGetAgentPaymentTrnData and sp_GetPaymentView,
            ''' so the three tables can be matched on it by text.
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
            ''' ReferenceNo is a String column, so a value such as "00123" keeps its leading zeros.
            ''' </summary>
            Public Property ReferenceNo As String
                Get
                    Return GetValue(Of String)("ReferenceNo")
                End Get
                Set(ByVal value As String)
                    Me("ReferenceNo") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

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
            ''' UploadDate is the second DateTime column. Like PaymentDate, it maps to a Date
            ''' property, which is a value type.
            ''' </summary>
            Public Property UploadDate As Date
                Get
                    Return GetValue(Of Date)("UploadDate")
                End Get
                Set(ByVal value As Date)
                    ' The setter stores any Date, including Date.MinValue, because no range check
                    ' is made here.
                    Me("UploadDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
