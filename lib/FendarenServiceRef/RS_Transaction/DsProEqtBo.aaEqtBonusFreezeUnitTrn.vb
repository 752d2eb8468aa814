' Stand-in for the aaEqtBonusFreezeUnitTrn table of the typed dataset DsProEqtBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProEqtBo

        Public Class aaEqtBonusFreezeUnitTrnDataTable
            Inherits FendarenDataTable(Of aaEqtBonusFreezeUnitTrnRow)

            Public Sub New()
                ' The table has nine columns, but its row class declares no properties, so callers
                ' read and write values by column name through the row indexer. The column here is
                ' spelled KeyinDate, not KeyInDate, and callers must use this spelling.
                MyBase.New("aaEqtBonusFreezeUnitTrn", "qFreezeID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qMasterID", GetType(String), "FreezeUnit", GetType(Decimal), "FreezeDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyinDate", GetType(DateTime))
            End Sub

            Public Function NewaaEqtBonusFreezeUnitTrnRow() As aaEqtBonusFreezeUnitTrnRow
                ' This throws InvalidCastException if NewRow returns anything other than an
                ' aaEqtBonusFreezeUnitTrnRow.
                Return CType(NewRow(), aaEqtBonusFreezeUnitTrnRow)
            End Function
        End Class

        Public Class aaEqtBonusFreezeUnitTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
