' Stand-in for the pGetCrCnSumbyValueDate table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named pGetCrCnSumbyValueDate with eighteen columns and no primary key, so it
        ''' provides no Find method.
        ''' </summary>
        Public Class pGetCrCnSumbyValueDateDataTable
            Inherits FendarenDataTable(Of pGetCrCnSumbyValueDateRow)

            Public Sub New()
                ' DollarBonus, DollarCreated, DollarRedeem, DollarReinvest, FlagUnitBonus,
                ' UnitsBonus, UnitsCreated, UnitsRedeem and UnitsReinvest are declared String,
                ' while ContRedeemAmt, ContRedeemUnit, EqualCreditAmt, EqualCreditUnit and
                ' PerfFeePayableAmt are Decimal. Reading the String columns gives text that must
                ' be converted before any arithmetic.
                MyBase.New("pGetCrCnSumbyValueDate", "AltUTFCode", GetType(String), "ContRedeemAmt", GetType(Decimal), "ContRedeemUnit", GetType(Decimal), "DollarBonus", GetType(String), "DollarCreated", GetType(String), "DollarRedeem", GetType(String), "DollarReinvest", GetType(String), "EqualCreditAmt", GetType(Decimal), "EqualCreditUnit", GetType(Decimal), "FlagUnitBonus", GetType(String), "PerfFeePayableAmt", GetType(Decimal), "SettleDate", GetType(DateTime), "UnitsBonus", GetType(String), "UnitsCreated", GetType(String), "UnitsRedeem", GetType(String), "UnitsReinvest", GetType(String), "ValueDate", GetType(DateTime), "qStockCode", GetType(String))
            End Sub

            Public Function NewpGetCrCnSumbyValueDateRow() As pGetCrCnSumbyValueDateRow
                ' The cast throws InvalidCastException unless NewRow returns a
                ' pGetCrCnSumbyValueDateRow.
                Return CType(NewRow(), pGetCrCnSumbyValueDateRow)
            End Function
        End Class

        ''' <summary>
        ''' The row class declares no typed properties, so each of the eighteen columns is read
        ''' through the string indexer by its exact name.
        ''' </summary>
        Public Class pGetCrCnSumbyValueDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
