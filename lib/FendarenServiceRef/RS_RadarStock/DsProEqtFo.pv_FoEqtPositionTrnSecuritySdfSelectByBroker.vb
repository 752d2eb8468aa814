' Stand-in for the pv_FoEqtPositionTrnSecuritySdfSelectByBroker table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table returned by GetFoEqtOrderData_BrokerByStock, the only operation here that
        ''' yields this type.
        ''' </summary>
        Public Class pv_FoEqtPositionTrnSecuritySdfSelectByBrokerDataTable
            Inherits FendarenDataTable(Of pv_FoEqtPositionTrnSecuritySdfSelectByBrokerRow)

            Public Sub New()
                ' Table name first, then name/Type pairs: CPName and qCPCode, both String, so no
                ' column here is numeric.
                MyBase.New("pv_FoEqtPositionTrnSecuritySdfSelectByBroker", "CPName", GetType(String), "qCPCode", GetType(String))
            End Sub

            ''' <summary>
            ''' The row starts detached; it belongs to the table only after Rows.Add, and the cast
            ''' fails if the base creates another row class.
            ''' </summary>
            Public Function Newpv_FoEqtPositionTrnSecuritySdfSelectByBrokerRow() As pv_FoEqtPositionTrnSecuritySdfSelectByBrokerRow
                Return CType(NewRow(), pv_FoEqtPositionTrnSecuritySdfSelectByBrokerRow)
            End Function
        End Class

        Public Class pv_FoEqtPositionTrnSecuritySdfSelectByBrokerRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend plus a builder argument confines creation to this assembly and to the table's
            ''' own row factory.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
