' Stand-in for the _FoCshBankDetail table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with three String columns: Description, qCurrencyCode and qFundCode.
        ''' </summary>
        Public Class _FoCshBankDetailDataTable
            Inherits FendarenDataTable(Of _FoCshBankDetailRow)

            Public Sub New()
                MyBase.New("_FoCshBankDetail", "Description", GetType(String), "qCurrencyCode", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function New_FoCshBankDetailRow() As _FoCshBankDetailRow
                Return CType(NewRow(), _FoCshBankDetailRow)
            End Function
        End Class

        ''' <summary>
        ''' The row class defines no properties, so all three columns are read and written by name
        ''' through the indexer.
        ''' </summary>
        Public Class _FoCshBankDetailRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
