' Stand-in for the BoAAAPositionTrn_CPListByTradeDate_EQTSBL table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class BoAAAPositionTrn_CPListByTradeDate_EQTSBLDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrn_CPListByTradeDate_EQTSBLRow)

            Public Sub New()
                ' Both columns are String and the row class below adds no typed properties, so
                ' callers read qCPCode and CPName through the row's string indexer and must spell
                ' the names exactly.
                MyBase.New("BoAAAPositionTrn_CPListByTradeDate_EQTSBL", "qCPCode", GetType(String), "CPName", GetType(String))
            End Sub

            Public Function NewBoAAAPositionTrn_CPListByTradeDate_EQTSBLRow() As BoAAAPositionTrn_CPListByTradeDate_EQTSBLRow
                Return CType(NewRow(), BoAAAPositionTrn_CPListByTradeDate_EQTSBLRow)
            End Function
        End Class

        Public Class BoAAAPositionTrn_CPListByTradeDate_EQTSBLRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps this constructor inside the assembly, so rows come from
            ''' NewBoAAAPositionTrn_CPListByTradeDate_EQTSBLRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
