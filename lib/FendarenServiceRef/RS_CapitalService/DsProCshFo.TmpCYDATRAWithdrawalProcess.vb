' Stand-in for the TmpCYDATRAWithdrawalProcess table of the typed dataset DsProCshFo (RS_CapitalService service reference).
Namespace RS_CapitalService
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' This is the typed table returned by the GetCYDATRAWithdrawal operations of the capital
        ''' service client. Its generic argument ties it to TmpCYDATRAWithdrawalProcessRow, and the
        ''' cast in NewTmpCYDATRAWithdrawalProcessRow depends on that link.
        ''' </summary>
        Public Class TmpCYDATRAWithdrawalProcessDataTable
            Inherits FendarenDataTable(Of TmpCYDATRAWithdrawalProcessRow)

            ''' <summary>
            ''' Passes the table name, then 36 column names, each followed by its type. Each row
            ''' property below reads and writes one of these names by string. A column renamed here
            ''' must be renamed in its property too, or the DataRow indexer throws ArgumentException
            ''' for the missing column. Money amounts are Decimal, rates are Double, and a few MYR
            ''' amounts are String.
            ''' </summary>
            Public Sub New()
                MyBase.New("TmpCYDATRAWithdrawalProcess", "ChequeDate", GetType(DateTime), "ChequeNo", GetType(String), "CustFeeTax", GetType(Decimal), "ExchgRateToMYR", GetType(Double), "ExpBankCharges", GetType(Decimal), "ExpBankChargesMYR", GetType(String), "ExpCustFee", GetType(Decimal), "ExpMaintenanceFee", GetType(Decimal), "ExpMngFee", GetType(Decimal), "ExpPerformanceFee", GetType(Decimal), "ExpWrapFee", GetType(Decimal), "GenFeeDate", GetType(String), "GrossAmountMYR", GetType(String), "GrossProceed", GetType(Decimal), "HandlingChargesMYR", GetType(Decimal), "Inactive", GetType(String), "MiddleExchangeRate", GetType(Double), "MngFeeTax", GetType(Decimal), "NetAmountMYR", GetType(String), "NetProceed", GetType(Decimal), "NotificationDate", GetType(DateTime), "PayCurr", GetType(String), "PaymentMode", GetType(String), "PerfFeeTax", GetType(Decimal), "ProcessDate", GetType(DateTime), "qBatchID", GetType(String), "qFundCode", GetType(String), "qTempTrnID", GetType(String), "Remarks", GetType(String), "ReportDateOne", GetType(DateTime), "ReportDateTwo", GetType(DateTime), "SettCurr", GetType(String), "SSTAmountMYR", GetType(Decimal), "Status", GetType(String), "Type", GetType(String), "WrapFeeTax", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' NewRow builds a detached row with this table's schema, and the row is not in Rows
            ''' until the caller adds it. CType throws InvalidCastException if the base table
            ''' creates a row of another type.
            ''' </summary>
            Public Function NewTmpCYDATRAWithdrawalProcessRow() As TmpCYDATRAWithdrawalProcessRow
                Return CType(NewRow(), TmpCYDATRAWithdrawalProcessRow)
            End Function
        End Class

        ''' <summary>
        ''' This gives a strongly typed view of one row. Each property pairs a read through the base
        ''' GetValue(Of T) with a write through the DataRow indexer, both keyed by the same column
        ''' name string.
        ''' </summary>
        Public Class TmpCYDATRAWithdrawalProcessRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's
            ''' NewRow rather than from callers outside the assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' ChequeDate maps to a DateTime column. Date and DateTime are the same type in VB, so
            ''' neither side converts.
            ''' </summary>
            Public Property ChequeDate As Date
                Get
                    ' Reads through the base GetValue(Of T) helper with the same name the setter
                    ' uses. What an empty cell yields depends on that helper.
                    Return GetValue(Of Date)("ChequeDate")
                End Get
                Set(ByVal value As Date)
                    ' Writes through the DataRow string indexer. Because the property type is a
                    ' non-nullable Date, this setter cannot store DBNull.
                    Me("ChequeDate") = value
                End Set
            End Property

            Public Property ChequeNo As String
                Get
                    Return GetValue(Of String)("ChequeNo")
                End Get
                Set(ByVal value As String)
                    Me("ChequeNo") = value
                End Set
            End Property

            Public Property CustFeeTax As Decimal
                Get
                    Return GetValue(Of Decimal)("CustFeeTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("CustFeeTax") = value
                End Set
            End Property

            ''' <summary>
            ''' Rates such as this one and MiddleExchangeRate are Double, while amounts such as
            ''' CustFeeTax are Decimal. A product of the two is a Double in VB, so storing it back
            ''' into a Decimal property needs CDec.
            ''' </summary>
            Public Property ExchgRateToMYR As Double
                Get
                    Return GetValue(Of Double)("ExchgRateToMYR")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateToMYR") = value
                End Set
            End Property

            Public Property ExpBankCharges As Decimal
                Get
                    Return GetValue(Of Decimal)("ExpBankCharges")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExpBankCharges") = value
                End Set
            End Property

            ''' <summary>
            ''' This column is a String even though ExpBankCharges is Decimal, and GrossAmountMYR
            ''' and NetAmountMYR are Strings too. These values must be parsed before arithmetic and
            ''' formatted before assignment.
            ''' </summary>
            Public Property ExpBankChargesMYR As String
                Get
                    Return GetValue(Of String)("ExpBankChargesMYR")
                End Get
                Set(ByVal value As String)
                    Me("ExpBankChargesMYR") = value
                End Set
            End Property

            ''' <summary>
            ''' HandlingChargesMYR and SSTAmountMYR sit here among the expense properties, while the
            ''' constructor lists them in name order. Property order does not affect the table's
            ''' columns.
            ''' </summary>
            Public Property HandlingChargesMYR As Decimal
                Get
                    Return GetValue(Of Decimal)("HandlingChargesMYR")
                End Get
                Set(ByVal value As Decimal)
                    Me("HandlingChargesMYR") = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the String MYR amounts, SSTAmountMYR is Decimal and can be used in arithmetic
            ''' directly.
            ''' </summary>
            Public Property SSTAmountMYR As Decimal
                Get
                    Return GetValue(Of Decimal)("SSTAmountMYR")
                End Get
                Set(ByVal value As Decimal)
                    Me("SSTAmountMYR") = value
                End Set
            End Property

            Public Property ExpCustFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ExpCustFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExpCustFee") = value
                End Set
            End Property

            Public Property ExpMaintenanceFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ExpMaintenanceFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExpMaintenanceFee") = value
                End Set
            End Property

            Public Property ExpMngFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ExpMngFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExpMngFee") = value
                End Set
            End Property

            Public Property ExpPerformanceFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ExpPerformanceFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExpPerformanceFee") = value
                End Set
            End Property

            Public Property ExpWrapFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ExpWrapFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExpWrapFee") = value
                End Set
            End Property

            ''' <summary>
            ''' GenFeeDate is a String, unlike the DateTime columns such as ProcessDate, so
            ''' comparing or sorting it follows text order rather than date order.
            ''' </summary>
            Public Property GenFeeDate As String
                Get
                    Return GetValue(Of String)("GenFeeDate")
                End Get
                Set(ByVal value As String)
                    Me("GenFeeDate") = value
                End Set
            End Property

            Public Property GrossAmountMYR As String
                Get
                    Return GetValue(Of String)("GrossAmountMYR")
                End Get
                Set(ByVal value As String)
                    Me("GrossAmountMYR") = value
                End Set
            End Property

            ''' <summary>
            ''' GrossProceed and NetProceed are Decimal, while GrossAmountMYR and NetAmountMYR are
            ''' String.
            ''' </summary>
            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' Inactive is stored as a String rather than a Boolean, so a test of it must compare
            ''' text.
            ''' </summary>
            Public Property Inactive As String
                Get
                    Return GetValue(Of String)("Inactive")
                End Get
                Set(ByVal value As String)
                    Me("Inactive") = value
                End Set
            End Property

            Public Property MiddleExchangeRate As Double
                Get
                    Return GetValue(Of Double)("MiddleExchangeRate")
                End Get
                Set(ByVal value As Double)
                    Me("MiddleExchangeRate") = value
                End Set
            End Property

            Public Property MngFeeTax As Decimal
                Get
                    Return GetValue(Of Decimal)("MngFeeTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("MngFeeTax") = value
                End Set
            End Property

            Public Property NetAmountMYR As String
                Get
                    Return GetValue(Of String)("NetAmountMYR")
                End Get
                Set(ByVal value As String)
                    Me("NetAmountMYR") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property NotificationDate As Date
                Get
                    Return GetValue(Of Date)("NotificationDate")
                End Get
                Set(ByVal value As Date)
                    Me("NotificationDate") = value
                End Set
            End Property

            Public Property PayCurr As String
                Get
                    Return GetValue(Of String)("PayCurr")
                End Get
                Set(ByVal value As String)
                    Me("PayCurr") = value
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

            Public Property PerfFeeTax As Decimal
                Get
                    Return GetValue(Of Decimal)("PerfFeeTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("PerfFeeTax") = value
                End Set
            End Property

            ''' <summary>
            ''' ProcessDate is one of five DateTime columns, together with ChequeDate,
            ''' NotificationDate, ReportDateOne and ReportDateTwo.
            ''' </summary>
            Public Property ProcessDate As Date
                Get
                    Return GetValue(Of Date)("ProcessDate")
                End Get
                Set(ByVal value As Date)
                    Me("ProcessDate") = value
                End Set
            End Property

            Public Property qBatchID As String
                Get
                    Return GetValue(Of String)("qBatchID")
                End Get
                Set(ByVal value As String)
                    Me("qBatchID") = value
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
            ''' This is a String, while DeleteCYDATRAWithdrawal takes qTempTrnID as an Integer.
            ''' Converting a non-numeric value with CInt throws InvalidCastException.
            ''' </summary>
            Public Property qTempTrnID As String
                Get
                    Return GetValue(Of String)("qTempTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qTempTrnID") = value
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

            Public Property ReportDateOne As Date
                Get
                    Return GetValue(Of Date)("ReportDateOne")
                End Get
                Set(ByVal value As Date)
                    Me("ReportDateOne") = value
                End Set
            End Property

            Public Property ReportDateTwo As Date
                Get
                    Return GetValue(Of Date)("ReportDateTwo")
                End Get
                Set(ByVal value As Date)
                    Me("ReportDateTwo") = value
                End Set
            End Property

            ''' <summary>
            ''' SettCurr and PayCurr are the two currency columns that
            ''' GetCYDATRAWithdrawalByBatchIDStatusCurrency also takes as separate String arguments.
            ''' </summary>
            Public Property SettCurr As String
                Get
                    Return GetValue(Of String)("SettCurr")
                End Get
                Set(ByVal value As String)
                    Me("SettCurr") = value
                End Set
            End Property

            ''' <summary>
            ''' Status is a String column. GetCYDATRAWithdrawalByBatchIDNStatus and
            ''' WithdrawalApproveReject also take Status as a String.
            ''' </summary>
            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            Public Property Type As String
                Get
                    Return GetValue(Of String)("Type")
                End Get
                Set(ByVal value As String)
                    Me("Type") = value
                End Set
            End Property

            ''' <summary>
            ''' Every column named in the constructor has exactly one property in this class.
            ''' </summary>
            Public Property WrapFeeTax As Decimal
                Get
                    Return GetValue(Of Decimal)("WrapFeeTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("WrapFeeTax") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
