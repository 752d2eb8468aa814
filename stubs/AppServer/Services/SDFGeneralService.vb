' Stand-in for the application server's SDFGeneralService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFGeneral

Namespace Services

    Partial Public Class SDFGeneralService
        Implements ISDFGeneralService

        Public Sub AddGeneralStaticSdf(ByVal Table As String, ByVal Column As String) Implements ISDFGeneralService.AddGeneralStaticSdf
            Insert("aaAAAGeneralStaticSdf", "qTable", Table, "qColumn", Column, "Active", True)
        End Sub

        Public Function Email_GetLog(ByVal DtStart As Date, ByVal AddDays As Date, ByVal FundCode As String, ByVal ReportType As String, ByVal Status As String) As dsSDFGeneral._EmailNotificationDataTable Implements ISDFGeneralService.Email_GetLog
            Return Filtered(New dsSDFGeneral._EmailNotificationDataTable, "qFundCode", FundCode)
        End Function

        Public Sub Email_RefreshEmailStatus(ByVal FundCode As String, ByVal ReportType As String, ByVal DtStart As Date, ByVal AddTicks As Date) Implements ISDFGeneralService.Email_RefreshEmailStatus
            ' Plain stand-in: the delivery status of the e-mails sent is read from the mail server, an outside
            ' system that is not here; the statuses stored stay.
        End Sub

        Public Function Get_BudgetDataByID(ByVal qBudgetCode As String, ByVal Year As String, ByVal GroupTitle As String, ByVal Currency As String, ByVal qAssetClass As String) As dsSDFGeneral._BudgetDataTable Implements ISDFGeneralService.Get_BudgetDataByID
            Return Filtered(New dsSDFGeneral._BudgetDataTable, "qBudgetCode", qBudgetCode, "Year", Year, "GroupTitle", GroupTitle, "Currency", Currency, "qAssetClass", qAssetClass)
        End Function

        Public Function Get_RptWidgetByUserID(ByVal UserID As String) As dsSDFGeneral._RptWidgetDataTable Implements ISDFGeneralService.Get_RptWidgetByUserID
            Return Filtered(New dsSDFGeneral._RptWidgetDataTable, "U_ID", UserID)
        End Function

        Public Function Get_RptWidgetUserByUserID(ByVal UserID As String) As dsSDFGeneral._RptWidgetUserDataTable Implements ISDFGeneralService.Get_RptWidgetUserByUserID
            Return Filtered(New dsSDFGeneral._RptWidgetUserDataTable, "U_ID", UserID)
        End Function

        Public Function GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode(ByVal qTable As Date, ByVal qColumn As Date, ByVal BoBizdate As Date, ByVal AWF_DefaultValue As Integer) As dsSDFGeneral.aaAAAGeneralStaticHstDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode
            Return Filtered(New dsSDFGeneral.aaAAAGeneralStaticHstDataTable, "qTable", qTable, "qColumn", qColumn)
        End Function

        Public Function GetaaAAAGeneralStaticHstbyTableNamenFieldName(ByVal qTable As String, ByVal qcolumn As String) As dsSDFGeneral.aaAAAGeneralStaticHstDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticHstbyTableNamenFieldName
            Return Filtered(New dsSDFGeneral.aaAAAGeneralStaticHstDataTable, "qTable", qTable)
        End Function

        Public Function GetaaAAAGeneralStaticSdfbyqTable(ByVal AW_TableName As String) As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfbyqTable
            ' The columns of that table whose changes are kept as history.
            Return Filtered(New dsSDFGeneral.aaAAAGeneralStaticSdfDataTable, "qTable", AW_TableName)
        End Function

        Public Function GetaaAAAGeneralStaticSdfData() As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfData
            Return Filtered(New dsSDFGeneral.aaAAAGeneralStaticSdfDataTable)
        End Function

        Public Function GetaaAAAGeneralStaticSdfDatabyqTablenqColumn(ByVal Table As String, ByVal Column As String) As Boolean Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfDatabyqTablenqColumn
            Return Filtered(New dsSDFGeneral.aaAAAGeneralStaticSdfDataTable, "qTable", Table, "qColumn", Column).Count > 0
        End Function

        Public Function GetaaAAAGeneralStaticSdfOneRowData(ByVal qTable As String, ByVal qColumn As String) As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfOneRowData
            Return Filtered(New dsSDFGeneral.aaAAAGeneralStaticSdfDataTable, "qTable", qTable, "qColumn", qColumn)
        End Function

        Public Function GetaaAAAManagerSdf() As dsSDFGeneral.aaAAAMngSdfDataTable Implements ISDFGeneralService.GetaaAAAManagerSdf
            Return Filtered(New dsSDFGeneral.aaAAAMngSdfDataTable)
        End Function

        Public Function GetaaAAAManagerSdfByIntExt(ByVal InternalExternal As Integer) As dsSDFGeneral.aaAAAMngSdfDataTable Implements ISDFGeneralService.GetaaAAAManagerSdfByIntExt
            ' 0: the internal managers (InternalExternal 0); otherwise the external ones (both callers, the
            ' external transaction processing and the underlying upload, list external managers).
            Return RowsWhere(New dsSDFGeneral.aaAAAMngSdfDataTable, Function(r) r.Table.Columns.Contains("InternalExternal") AndAlso Not IsDBNull(r("InternalExternal")) AndAlso (CInt(r("InternalExternal")) = 0) = (InternalExternal = 0))
        End Function

        Public Function GetaaAAAMngExtMapCashCPPdf() As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable Implements ISDFGeneralService.GetaaAAAMngExtMapCashCPPdf
            Return Filtered(New dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable)
        End Function

        Public Function GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode(ByVal Code As String) As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable Implements ISDFGeneralService.GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode
            Return Filtered(New dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable, "qExtMgrCPCode", Code)
        End Function

        Public Function GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(ByVal StockCode As String, ByVal qExtMgrCPCode As String) As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable Implements ISDFGeneralService.GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode
            Return Filtered(New dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable, "qStockCode", StockCode, "qExtMgrCPCode", qExtMgrCPCode)
        End Function

        Public Function GetDataByqQuotationID(ByVal qQuotationID As String) As dsSDFGeneral.FoAAAQuotationTrnDataTable Implements ISDFGeneralService.GetDataByqQuotationID
            Return Filtered(New dsSDFGeneral.FoAAAQuotationTrnDataTable, "qQuotationID", qQuotationID)
        End Function

        Public Function GetDataByStockcodeProductTypeCPcode(ByVal StockCode As String, ByVal ProductType As String, ByVal CPCode As String) As dsSDFGeneral.FoAAAQuotationTrnDataTable Implements ISDFGeneralService.GetDataByStockcodeProductTypeCPcode
            Return Filtered(New dsSDFGeneral.FoAAAQuotationTrnDataTable, "qStockCode", AllOr(StockCode), "qProductType", AllOr(ProductType), "qCPCode", AllOr(CPCode))
        End Function

        Public Function GetEmailSetting(ByVal EmailID As String) As dsSDFGeneral._EmailSettingDataTable Implements ISDFGeneralService.GetEmailSetting
            Return Rows(New dsSDFGeneral._EmailSettingDataTable, "qEmailID", EmailID)
        End Function

        Public Function GetEmailSettingbyID(ByVal EmailID As String) As dsSDFGeneral._EmailSettingDataTable Implements ISDFGeneralService.GetEmailSettingbyID
            Return Rows(New dsSDFGeneral._EmailSettingDataTable, "qEmailID", EmailID)
        End Function

        Public Function GetFileUploadOptionSdf() As dsSDFGeneral.aaAAAFileUploadOptionSdfDataTable Implements ISDFGeneralService.GetFileUploadOptionSdf
            Return Filtered(New dsSDFGeneral.aaAAAFileUploadOptionSdfDataTable)
        End Function

        Public Function GetFundRptAttributeByAttribute(ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetFundRptAttributeByAttribute
            Return Filtered(New dsClReportWizard.aaAAARptAttributeSdfDataTable, "qRptAttGrp", "FUND", "Attribute", ReportAttribute)
        End Function

        Public Function GetReportAttributeByRptAttGrpNAttribute(ByVal RptAttGrp As String, ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetReportAttributeByRptAttGrpNAttribute
            Return Filtered(New dsClReportWizard.aaAAARptAttributeSdfDataTable, "qRptAttGrp", RptAttGrp, "Attribute", ReportAttribute)
        End Function

        Public Function GetReportAttributeByStockCode(ByVal StockCode As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetReportAttributeByStockCode
            Return Filtered(New dsClReportWizard.aaAAARptAttributeSdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetspGetCRExportDistinctValue(ByVal RptID As String, ByVal Param As String, ByVal ParamVal As String, ByVal arg3 As Integer) As dsSDFGeneral.spGetCRExportDistinctValueDataTable Implements ISDFGeneralService.GetspGetCRExportDistinctValue
            ' Plain stand-in: the keys a report is split by for its export are the report server's own set-up
            ' (as SplitReportPreviewByKeyAndExport, which exports none here); none is stored: no keys.
            Return New dsSDFGeneral.spGetCRExportDistinctValueDataTable
        End Function

        Public Function GetStockRptAttributeByAttribute(ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetStockRptAttributeByAttribute
            ' The wizard stores a stock's attribute under the group SEC.
            Return Filtered(New dsClReportWizard.aaAAARptAttributeSdfDataTable, "qRptAttGrp", "SEC", "Attribute", ReportAttribute)
        End Function

        Public Sub InsertGeneralStaticSdHst(ByVal DTHST As dsSDFGeneral.aaAAAGeneralStaticHstDataTable) Implements ISDFGeneralService.InsertGeneralStaticSdHst
            Save(DTHST)
        End Sub

        Public Sub Update_aaAAAMngExtMapCashCPPdf(ByVal ds As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable) Implements ISDFGeneralService.Update_aaAAAMngExtMapCashCPPdf
            Save(ds)
        End Sub

        Public Sub Update_Budget(ByVal DT As dsSDFGeneral._BudgetDataTable) Implements ISDFGeneralService.Update_Budget
            Save(DT)
        End Sub

        Public Sub Update_RptWidget(ByVal RptWidget As dsSDFGeneral._RptWidgetDataTable) Implements ISDFGeneralService.Update_RptWidget
            Save(RptWidget)
        End Sub

        Public Sub Update_RptWidgetUser(ByVal RptWidgetUser As dsSDFGeneral._RptWidgetUserDataTable) Implements ISDFGeneralService.Update_RptWidgetUser
            Save(RptWidgetUser)
        End Sub

        Public Sub UpdateaaAAAPriceChangeLimitSdf(ByVal LimitType As String, ByVal ABFCorpEvent As String, ByVal LimitPercentage As Double) Implements ISDFGeneralService.UpdateaaAAAPriceChangeLimitSdf
            Upsert("pGetLimitPercentage", 2, "LimitType", LimitType, "ABFCorpEvent", ABFCorpEvent, "LimitPercentage", LimitPercentage)
        End Sub

        Public Sub UpdateFoAAAQuotationTrn(ByVal dt As dsSDFGeneral.FoAAAQuotationTrnDataTable) Implements ISDFGeneralService.UpdateFoAAAQuotationTrn
            Save(dt)
        End Sub

        Public Sub UpdateGeneralStaticSdf(ByVal lsdfdatatable As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable) Implements ISDFGeneralService.UpdateGeneralStaticSdf
            Save(lsdfdatatable)
        End Sub

        Public Sub UpdateGeneralStaticSdHst(ByVal DTHST As dsSDFGeneral.aaAAAGeneralStaticHstDataTable) Implements ISDFGeneralService.UpdateGeneralStaticSdHst
            Save(DTHST)
        End Sub

        Public Function UpdateRptAttributeSdf(ByVal DTListSelected As dsClReportWizard.aaAAARptAttributeSdfDataTable) As Integer Implements ISDFGeneralService.UpdateRptAttributeSdf
            Save(DTListSelected)
            Return 0
        End Function

        Public Function GetBudget() As dsSDFGeneral._BudgetDataTable Implements ISDFGeneralService.GetBudget
            Return Filtered(New dsSDFGeneral._BudgetDataTable)
        End Function

    End Class

End Namespace
