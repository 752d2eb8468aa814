' Stand-in for the BoAAAExpPaymentTrn table of the typed dataset DsProGenGST (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenGST

        ''' <summary>
        ''' Typed table with thirty-four columns. Its rows come from NewBoAAAExpPaymentTrnRow.
        ''' </summary>
        Public Class BoAAAExpPaymentTrnDataTable
            Inherits FendarenDataTable(Of BoAAAExpPaymentTrnRow)

            Public Sub New()
                ' Amount, MngRebate, OPE, SST_GST, SST_GSTRate and TotalAmount are all Decimal.
                ' TotalAmount is its own column, so nothing in this class derives it from the
                ' others or checks it against them.
                MyBase.New("BoAAAExpPaymentTrn", "CancelBy", GetType(String), "CancelDate", GetType(DateTime), "ExMJFlag", GetType(String), "GenPVFlag", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PayeeBankAccName", GetType(String), "PayeeBankAccNo", GetType(String), "PayeeBankCPCode", GetType(String), "PayeeEmail", GetType(String), "PaymentDesc", GetType(String), "PaymentPeriod", GetType(String), "PrintBy", GetType(String), "PrintDate", GetType(DateTime), "UploadFlag", GetType(String), "qPaymentID", GetType(String), "InvoiceDate", GetType(DateTime), "PaymentDate", GetType(DateTime), "qFundCode", GetType(String), "qExpType", GetType(String), "qPayeeCode", GetType(String), "InvoiceNo", GetType(String), "PVExpTypeDesc", GetType(String), "ExtraDesc", GetType(String), "AccrualCurrency", GetType(String), "PayCurrency", GetType(String), "PaymentMode", GetType(String), "Amount", GetType(Decimal), "MngRebate", GetType(Decimal), "OPE", GetType(Decimal), "SST_GST", GetType(Decimal), "SST_GSTRate", GetType(Decimal), "TotalAmount", GetType(Decimal), "JournalID", GetType(String))
            End Sub

            Public Function NewBoAAAExpPaymentTrnRow() As BoAAAExpPaymentTrnRow
                ' The checked cast throws InvalidCastException on any other row class. The row is
                ' detached until it is added to Rows.
                Return CType(NewRow(), BoAAAExpPaymentTrnRow)
            End Function
        End Class

        Public Class BoAAAExpPaymentTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The row declares no properties, so every column, from CancelBy to JournalID, is read
            ''' and written through the string indexer.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
