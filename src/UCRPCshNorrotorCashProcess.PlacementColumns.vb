' Rebuilds the shared dtUpload field as an empty table named NorrotorPlacement with eighteen typed
' columns, one placement per row, ready to be filled afterwards.
Partial Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each call replaces dtUpload with a new table, so rows reached through dtUpload before the
    ''' call are no longer there afterwards.
    ''' </summary>
    Public Sub AddPlacementDTColumn()
        dtUpload = Nothing
        dtUpload = New DataTable
        dtUpload.TableName = "NorrotorPlacement"
        ' Select is Boolean, while the code and ID columns are kept as text.
        dtUpload.Columns.Add(New DataColumn("Select", GetType(Boolean)))
        dtUpload.Columns.Add(New DataColumn("Process", GetType(String)))
        dtUpload.Columns.Add(New DataColumn("qMasterID", GetType(String)))
        dtUpload.Columns.Add(New DataColumn("Flag", GetType(String)))
        dtUpload.Columns.Add(New DataColumn("qFundCode", GetType(String)))
        dtUpload.Columns.Add(New DataColumn("qCurrencyCode", GetType(String)))
        dtUpload.Columns.Add(New DataColumn("FIBank", GetType(String)))
        dtUpload.Columns.Add(New DataColumn("qCPCode", GetType(String)))
        ' Tenor is Integer and the three dates are Date, so values that cannot convert to these
        ' types are rejected when assigned.
        dtUpload.Columns.Add(New DataColumn("Tenor", GetType(Integer)))
        dtUpload.Columns.Add(New DataColumn("TradeDate", GetType(Date)))
        dtUpload.Columns.Add(New DataColumn("ValueDate", GetType(Date)))
        dtUpload.Columns.Add(New DataColumn("MaturityDate", GetType(Date)))
        ' The amounts and the rate are Double, so they hold binary floating-point values rather
        ' than exact decimals.
        dtUpload.Columns.Add(New DataColumn("MaturityPrinciple", GetType(Double)))
        dtUpload.Columns.Add(New DataColumn("MaturityProfit", GetType(Double)))
        dtUpload.Columns.Add(New DataColumn("InterestRate", GetType(Double)))
        dtUpload.Columns.Add(New DataColumn("UnitFaceValue", GetType(Double)))
        dtUpload.Columns.Add(New DataColumn("InterestAmount", GetType(Double)))
        dtUpload.Columns.Add(New DataColumn("Remarks", GetType(String)))
    End Sub
End Class
