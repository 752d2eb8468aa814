' Stand-in for the BoAAAGSTPaymentTrn table of the typed dataset DsProGenGST (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenGST

        ''' <summary>
        ''' Typed table with sixteen columns. Its rows come from NewBoAAAGSTPaymentTrnRow.
        ''' </summary>
        Public Class BoAAAGSTPaymentTrnDataTable
            Inherits FendarenDataTable(Of BoAAAGSTPaymentTrnRow)

            Public Sub New()
                ' GSTAmt and ServAmt are separate Decimal columns, so any combined figure is
                ' computed by the caller. CancelDate, EntryDate and PayDate are the three DateTime
                ' columns.
                MyBase.New("BoAAAGSTPaymentTrn", "CPGSTNo", GetType(String), "CancelDate", GetType(DateTime), "EntryDate", GetType(DateTime), "GSTAmt", GetType(Decimal), "OriginalInv", GetType(String), "PayDate", GetType(DateTime), "Remarks", GetType(String), "ServAmt", GetType(Decimal), "SettCurrency", GetType(String), "TaxCode", GetType(String), "UploadFlag", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qInvNo", GetType(String), "qPaymentType", GetType(String), "qRecType", GetType(String))
            End Sub

            Public Function NewBoAAAGSTPaymentTrnRow() As BoAAAGSTPaymentTrnRow
                ' The checked cast throws InvalidCastException if NewRow yields another row class.
                ' The row is detached until added.
                Return CType(NewRow(), BoAAAGSTPaymentTrnRow)
            End Function
        End Class

        Public Class BoAAAGSTPaymentTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The row has no typed properties, so all sixteen columns go through the string
            ''' indexer.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
