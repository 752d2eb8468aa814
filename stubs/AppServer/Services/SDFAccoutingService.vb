' Stand-in for the application server's SDFAccoutingService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFAccounting

Namespace Services

    Partial Public Class SDFAccoutingService
        Implements ISDFAccoutingService

        Public Sub AddToFeeAccrualTable(ByVal SourceFundCode As String, ByVal FundCode As String) Implements ISDFAccoutingService.AddToFeeAccrualTable
            ' The source fund's fee accruals (the template "DF" for a new fund) are copied to the fund, each
            ' fee type it does not have yet.
            For Each fee As DataRow In Filtered(New dsSDFAccounting.BoAAAFeeAccrualSdfDataTable, "qFundCode", SourceFundCode).Rows
                If Filtered(New dsSDFAccounting.BoAAAFeeAccrualSdfDataTable, "qFundCode", FundCode, "qFeeType", fee("qFeeType")).Rows.Count > 0 Then Continue For
                Dim values As New List(Of Object)
                For Each column As DataColumn In fee.Table.Columns
                    values.AddRange({column.ColumnName, If(column.ColumnName = "qFundCode", FundCode, fee(column))})
                Next
                Insert("BoAAAFeeAccrualSdf", values.ToArray())
            Next
        End Sub

        Public Function AutoWrapFeeBalSetOff() As Boolean Implements ISDFAccoutingService.AutoWrapFeeBalSetOff
            ' Plain stand-in: the set-off of wrap fee balances follows rules only the server holds; nothing is posted here.
            Return True
        End Function

        Public Function CreatePMPmtJournal(ByVal ds As dsSDFAccounting.BoAAAFeeAccrualEOMTmpPmtDataTable, ByVal PayDate As Date) As Boolean Implements ISDFAccoutingService.CreatePMPmtJournal
            Save(ds)
            Return True
        End Function

        Public Function CreateWrapFeePmtJournal(ByVal Payment As dsSDFAccounting.BoAAAWrapFeeAccrualTmpPmtDataTable, ByVal PayDate As Date, ByVal ForceSell As dsSDFAccounting.spWrapAccountForceSellingDataTable) As Boolean Implements ISDFAccoutingService.CreateWrapFeePmtJournal
            Save(Payment)
            Save(ForceSell)
            Return True
        End Function

        Public Function GetAccrualDateByFundGrpFeeNDate(ByVal FundGrp As String, ByVal FeeType As String, ByVal Startdate As Date, ByVal EndDate As Date) As dsSDFAccounting.BoAAAFeeAccrualTrnHstDataTable Implements ISDFAccoutingService.GetAccrualDateByFundGrpFeeNDate
            Return Filtered(New dsSDFAccounting.BoAAAFeeAccrualTrnHstDataTable, "qFundGrpCode", FundGrp)
        End Function

        Public Function GetAssetClass() As dsSDFAccounting.aaAAAAssetClassSdfDataTable Implements ISDFAccoutingService.GetAssetClass
            Return Filtered(New dsSDFAccounting.aaAAAAssetClassSdfDataTable)
        End Function

        Public Function GetBankAccByPaymentEntity(ByVal PaymentEntityLoc As String, ByVal PaymentEntityFor As String) As dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable Implements ISDFAccoutingService.GetBankAccByPaymentEntity
            ' The bank accounts of either payment entity of the fund (local and foreign).
            Dim result As dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable = FilteredFrom("aaAAABankAccountSdf", New dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable, "PaymentEntity", PaymentEntityLoc)
            If Not Same(PaymentEntityFor, PaymentEntityLoc) Then FilteredFrom("aaAAABankAccountSdf", result, "PaymentEntity", PaymentEntityFor)
            Return result
        End Function

        Public Function GetBankAccByPK(ByVal BankAccNo As String, ByVal CPCode As String, ByVal PaymentEntity As String, ByVal CurrencyCode As String) As dsSDFAccounting.aaAAABankAccountSdfDataTable Implements ISDFAccoutingService.GetBankAccByPK
            Return Filtered(New dsSDFAccounting.aaAAABankAccountSdfDataTable, "qBankAccNo", BankAccNo, "qCPCode", CPCode, "PaymentEntity", PaymentEntity, "qCurrencyCode", CurrencyCode)
        End Function

        Public Function GetBankAccLookupByPaymentEntity(ByVal BankCode As String, ByVal PaymentEntity As String, ByVal PaymentEntityFor As String, ByVal Top As String) As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable Implements ISDFAccoutingService.GetBankAccLookupByPaymentEntity
            Return FilteredFrom("aaAAABankAccountSdf", New dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable, "PaymentEntity", PaymentEntity)
        End Function

        Public Function GetBankAccountDetails(ByVal PaymentEntity As String, ByVal SettCurrency As String) As dsSDFAccounting.aaAAABankAccountSdfDataTable Implements ISDFAccoutingService.GetBankAccountDetails
            Return Filtered(New dsSDFAccounting.aaAAABankAccountSdfDataTable, "PaymentEntity", PaymentEntity)
        End Function

        Public Function GetDataByBankAcc(ByVal BankAccNo As String) As dsSDFAccounting.aaAAABankAccountSdfSqlDataTable Implements ISDFAccoutingService.GetDataByBankAcc
            ' The typed table aaAAABankAccountSdfSql holds the rows of the bank account table itself.
            Return FilteredFrom("aaAAABankAccountSdf", New dsSDFAccounting.aaAAABankAccountSdfSqlDataTable, "qBankAccNo", BankAccNo)
        End Function

        Public Function GetDataByPrefix(ByVal Prefix As String) As dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable Implements ISDFAccoutingService.GetDataByPrefix
            Return Filtered(New dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable, "Prefix", Prefix)
        End Function

        Public Function GetEOMPMFeeAccrualByFundGrpNDate(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCoID As String) As dsSDFAccounting.pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateDataTable Implements ISDFAccoutingService.GetEOMPMFeeAccrualByFundGrpNDate
            Return Filtered(New dsSDFAccounting.pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateDataTable, "qFundGrpCode", FundGrp)
        End Function

        Public Function GetFeeAccrualListByFund(ByVal FundCode As String) As dsSDFAccounting.BoAAAFeeAccrualSdfDataTable Implements ISDFAccoutingService.GetFeeAccrualListByFund
            Return Filtered(New dsSDFAccounting.BoAAAFeeAccrualSdfDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetGLAssetFinGrpByGLNRptGrp(ByVal GLCode As String, ByVal FinGrp3 As String) As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable Implements ISDFAccoutingService.GetGLAssetFinGrpByGLNRptGrp
            Return Filtered(New dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable, "qGLCode", GLCode)
        End Function

        Public Function GetGLAssetFinGrpData(ByVal GLCode As String, ByVal AssetAccType As String, ByVal FinGrp3 As String) As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable Implements ISDFAccoutingService.GetGLAssetFinGrpData
            Return Filtered(New dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable, "qGLCode", GLCode, "qAssetAccType", AssetAccType, "qRptGrp3ID", FinGrp3)
        End Function

        Public Function GetGLChart() As dsSDFAccounting.BoAAAGLChartSdfDataTable Implements ISDFAccoutingService.GetGLChart
            Return Filtered(New dsSDFAccounting.BoAAAGLChartSdfDataTable)
        End Function

        Public Function GetGLChartByGLMapCode(ByVal GLMapCode As String) As dsSDFAccounting.BoAAAGLChartSdfDataTable Implements ISDFAccoutingService.GetGLChartByGLMapCode
            ' The GL codes built on the map code (the map library's code and the product's, as the GL code screen builds them).
            Return ListRows(New dsSDFAccounting.BoAAAGLChartSdfDataTable, "qGLCode", GLMapCode & "%")
        End Function

        Public Function GetGLChartForMJ(ByVal FundCode As String, ByVal Currency As String) As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable Implements ISDFAccoutingService.GetGLChartForMJ
            Return FilteredFrom("BoAAAGLChartSdf", New dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetGLChartForMJ_Search(ByVal FundCode As String, ByVal Currency As String, ByVal KeyValue As String) As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable Implements ISDFAccoutingService.GetGLChartForMJ_Search
            ' The fund's GL codes whose code or description holds the key typed.
            Dim result As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable = FilteredFrom("BoAAAGLChartSdf", New dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable, "qFundCode", FundCode)
            Dim key As String = If(KeyValue, "").Trim()
            For Each row As DataRow In result.Select()
                If (If(Text(row("qGLCode")), "") & " " & If(Text(row("Description")), "")).IndexOf(key, StringComparison.OrdinalIgnoreCase) < 0 Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetGLMapLibCode(ByVal Substring As String) As dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable Implements ISDFAccoutingService.GetGLMapLibCode
            Return Filtered(New dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable, "qGLMapLib", Substring)
        End Function

        Public Function GetPaymentModeLookUp(ByVal PayMode As String, ByVal Top As String) As dsSDFAccounting.paaAAAPaymentModeSdfLookUpDataTable Implements ISDFAccoutingService.GetPaymentModeLookUp
            Return FilteredFrom("aaAAAPaymentModeSdf", New dsSDFAccounting.paaAAAPaymentModeSdfLookUpDataTable, "qPaymentModeID", PayMode & "%")
        End Function

        Public Function GetTempAccrualDateByFundGrpFeeNDate(ByVal FundGrp As String, ByVal FeeType As String, ByVal Startdate As Date, ByVal EndDate As Date) As dsSDFAccounting.BoAAAFeeAccrualTempTrnDataTable Implements ISDFAccoutingService.GetTempAccrualDateByFundGrpFeeNDate
            Return Filtered(New dsSDFAccounting.BoAAAFeeAccrualTempTrnDataTable, "qFundGrpCode", FundGrp)
        End Function

        Public Function GetWrapFeeAccrualByFundGrpNDate(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCoID As String) As dsSDFAccounting.pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateDataTable Implements ISDFAccoutingService.GetWrapFeeAccrualByFundGrpNDate
            Return Filtered(New dsSDFAccounting.pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateDataTable, "qFundGrpCode", FundGrp)
        End Function

        Public Sub UpdateBankAcc(ByVal Dt As dsSDFAccounting.aaAAABankAccountSdfSqlDataTable) Implements ISDFAccoutingService.UpdateBankAcc
            ' The rows go into the bank account table, which the account look-ups read and from which the
            ' number change deletes the old account.
            Dt.TableName = "aaAAABankAccountSdf"
            Save(Dt)
        End Sub

        Public Sub UpdateBankAccNo(ByVal dt As dsSDFAccounting.aaAAABankAccountSdfDataTable) Implements ISDFAccoutingService.UpdateBankAccNo
            Save(dt)
        End Sub

        Public Sub UpdateFeeAccrualList(ByVal DTFee As dsSDFAccounting.BoAAAFeeAccrualSdfDataTable) Implements ISDFAccoutingService.UpdateFeeAccrualList
            ' The list sent is each of its funds' whole fee list: the funds' stored rows give way to it.
            Dim list As New dsSDFAccounting.BoAAAFeeAccrualSdfDataTable
            For Each row As DataRow In DTFee.Rows
                Dim version As DataRowVersion = If(row.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                Delete("BoAAAFeeAccrualSdf", "qFundCode", row("qFundCode", version))
                If row.RowState <> DataRowState.Deleted Then list.Rows.Add(row.ItemArray)
            Next
            Save(list)
        End Sub

        Public Sub UpdateGLAssetFinGrpSdf(ByVal DTGL As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable) Implements ISDFAccoutingService.UpdateGLAssetFinGrpSdf
            Save(DTGL)
        End Sub

        Public Function UpDateGLChart(ByVal qGLCode As String, ByVal MapGL As String, ByVal Description As String, ByVal ValGL As Boolean, ByVal TBType As String, ByVal qRptGrpID As String, ByVal qRptGrp1ID As String, ByVal qRptGrp2ID As String, ByVal CashFlag As Short, ByVal BlockFlag As Short, ByVal ExpFlag As Short) As Boolean Implements ISDFAccoutingService.UpDateGLChart
            Return Upsert("BoAAAGLChartSdf", 1, "qGLCode", qGLCode, "MapGL", MapGL, "Description", Description, "ValuationGL", ValGL, "TBType", TBType, "qRptGrpID", qRptGrpID, "qRptGrp1ID", qRptGrp1ID, "qRptGrp2ID", qRptGrp2ID, "CashFlag", CashFlag, "BlockFlag", BlockFlag, "ExpFlag", ExpFlag)
        End Function

    End Class

End Namespace
