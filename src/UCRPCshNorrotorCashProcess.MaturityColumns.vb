' Rebuilds dtSettle as a new, empty "NorrotorMaturity" table with typed columns for selection,
' fund, counterparty and currency codes, dates, rates and amounts.
Partial Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub AddMaturityDTColumn()
        ' Each call discards the previous table and its rows, so calling this again clears any
        ' loaded data.
        dtSettle = Nothing
        dtSettle = New DataTable
        dtSettle.TableName = "NorrotorMaturity"

        dtSettle.Columns.Add(New DataColumn("Select", GetType(Boolean)))
        dtSettle.Columns.Add(New DataColumn("Process", GetType(String)))

        dtSettle.Columns.Add(New DataColumn("qFundCode", GetType(String)))
        dtSettle.Columns.Add(New DataColumn("qCPCode", GetType(String)))
        dtSettle.Columns.Add(New DataColumn("qCurrencyCode", GetType(String)))

        ' The dates are typed as Date, so sorting and comparing them is by time rather than by
        ' text.
        dtSettle.Columns.Add(New DataColumn("TradeDate", GetType(Date)))
        dtSettle.Columns.Add(New DataColumn("ValueDate", GetType(Date)))
        dtSettle.Columns.Add(New DataColumn("MaturityDate", GetType(Date)))

        ' These values are Double, so sums of amounts can carry binary rounding.
        dtSettle.Columns.Add(New DataColumn("InterestRate", GetType(Double)))
        dtSettle.Columns.Add(New DataColumn("UnitFaceValue", GetType(Double)))
        dtSettle.Columns.Add(New DataColumn("InterestAmount", GetType(Double)))
        dtSettle.Columns.Add(New DataColumn("Remarks", GetType(String)))
        dtSettle.Columns.Add(New DataColumn("Flag", GetType(String)))

    End Sub

End Class
