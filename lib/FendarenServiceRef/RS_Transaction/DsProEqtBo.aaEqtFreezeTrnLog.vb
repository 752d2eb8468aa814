' Stand-in for the aaEqtFreezeTrnLog table of the typed dataset DsProEqtBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProEqtBo

        Public Class aaEqtFreezeTrnLogDataTable
            Inherits FendarenDataTable(Of aaEqtFreezeTrnLogRow)

            Public Sub New()
                ' The table has seven columns and no key. FreezeUnit is a Decimal, and KeyinDate
                ' uses the same lowercase "in" as in aaEqtBonusFreezeUnitTrn. The row class has no
                ' properties, so all access goes through column names.
                MyBase.New("aaEqtFreezeTrnLog", "qFundCode", GetType(String), "qStockCode", GetType(String), "FreezeType", GetType(String), "FreezeUnit", GetType(Decimal), "ActionDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyinDate", GetType(DateTime))
            End Sub

            Public Function NewaaEqtFreezeTrnLogRow() As aaEqtFreezeTrnLogRow
                ' This casts the base NewRow result and throws InvalidCastException if it is not
                ' an aaEqtFreezeTrnLogRow.
                Return CType(NewRow(), aaEqtFreezeTrnLogRow)
            End Function
        End Class

        Public Class aaEqtFreezeTrnLogRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
