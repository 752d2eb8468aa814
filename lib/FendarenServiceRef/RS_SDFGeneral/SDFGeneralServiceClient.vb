' Stand-in for the SDFGeneralService client of the RS_SDFGeneral service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFGeneral

    Partial Public Class SDFGeneralServiceClient
        Inherits ClientBase(Of ISDFGeneralService)
        Implements ISDFGeneralService

        ''' <summary>
        ''' ClientBase builds its channel factory from the given binding and address. The channel
        ''' itself is created, and opened automatically, on the first operation call. If a call
        ''' throws a communication error the channel becomes Faulted, and later calls on this
        ''' instance fail with CommunicationObjectFaultedException, so a faulted client must be
        ''' aborted and a new one constructed.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every member forwards to Channel with its arguments unchanged and in the same order. The
        ''' client adds no checks, caching or retries of its own.
        ''' </summary>
        Public Sub AddGeneralStaticSdf(ByVal Table As String, ByVal Column As String) Implements ISDFGeneralService.AddGeneralStaticSdf
            Channel.AddGeneralStaticSdf(Table, Column)
        End Sub

        ''' <summary>
        ''' Because the operation is request-reply, the call blocks until the reply arrives. The
        ''' returned table is whatever the channel deserialized from that reply.
        ''' </summary>
        Public Function Email_GetLog(ByVal DtStart As Date, ByVal AddDays As Date, ByVal FundCode As String, ByVal ReportType As String, ByVal Status As String) As dsSDFGeneral._EmailNotificationDataTable Implements ISDFGeneralService.Email_GetLog
            Return Channel.Email_GetLog(DtStart, AddDays, FundCode, ReportType, Status)
        End Function

        ''' <summary>
        ''' Even this Sub waits for the service to finish, so a service-side error surfaces here as
        ''' an exception rather than being lost.
        ''' </summary>
        Public Sub Email_RefreshEmailStatus(ByVal FundCode As String, ByVal ReportType As String, ByVal DtStart As Date, ByVal AddTicks As Date) Implements ISDFGeneralService.Email_RefreshEmailStatus
            Channel.Email_RefreshEmailStatus(FundCode, ReportType, DtStart, AddTicks)
        End Sub

        ''' <summary>
        ''' All five filter strings are forwarded as given. Any null or empty handling belongs to
        ''' the service, not to this method.
        ''' </summary>
        Public Function Get_BudgetDataByID(ByVal qBudgetCode As String, ByVal Year As String, ByVal GroupTitle As String, ByVal Currency As String, ByVal qAssetClass As String) As dsSDFGeneral._BudgetDataTable Implements ISDFGeneralService.Get_BudgetDataByID
            Return Channel.Get_BudgetDataByID(qBudgetCode, Year, GroupTitle, Currency, qAssetClass)
        End Function

        Public Function Get_RptWidgetByUserID(ByVal UserID As String) As dsSDFGeneral._RptWidgetDataTable Implements ISDFGeneralService.Get_RptWidgetByUserID
            Return Channel.Get_RptWidgetByUserID(UserID)
        End Function

        Public Function Get_RptWidgetUserByUserID(ByVal UserID As String) As dsSDFGeneral._RptWidgetUserDataTable Implements ISDFGeneralService.Get_RptWidgetUserByUserID
            Return Channel.Get_RptWidgetUserByUserID(UserID)
        End Function

        ''' <summary>
        ''' The three Date arguments and the Integer pass through unchanged in the contract's
        ''' parameter order. Swapping two of them compiles cleanly but sends different values.
        ''' </summary>
        Public Function GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode(ByVal qTable As Date, ByVal qColumn As Date, ByVal BoBizdate As Date, ByVal AWF_DefaultValue As Integer) As dsSDFGeneral.aaAAAGeneralStaticHstDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode
            Return Channel.GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode(qTable, qColumn, BoBizdate, AWF_DefaultValue)
        End Function

        Public Function GetaaAAAGeneralStaticHstbyTableNamenFieldName(ByVal qTable As String, ByVal qcolumn As String) As dsSDFGeneral.aaAAAGeneralStaticHstDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticHstbyTableNamenFieldName
            Return Channel.GetaaAAAGeneralStaticHstbyTableNamenFieldName(qTable, qcolumn)
        End Function

        Public Function GetaaAAAGeneralStaticSdfbyqTable(ByVal AW_TableName As String) As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfbyqTable
            Return Channel.GetaaAAAGeneralStaticSdfbyqTable(AW_TableName)
        End Function

        Public Function GetaaAAAGeneralStaticSdfData() As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfData
            Return Channel.GetaaAAAGeneralStaticSdfData()
        End Function

        ''' <summary>
        ''' The Boolean from the reply is returned unchanged.
        ''' </summary>
        Public Function GetaaAAAGeneralStaticSdfDatabyqTablenqColumn(ByVal Table As String, ByVal Column As String) As Boolean Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfDatabyqTablenqColumn
            Return Channel.GetaaAAAGeneralStaticSdfDatabyqTablenqColumn(Table, Column)
        End Function

        Public Function GetaaAAAGeneralStaticSdfOneRowData(ByVal qTable As String, ByVal qColumn As String) As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable Implements ISDFGeneralService.GetaaAAAGeneralStaticSdfOneRowData
            Return Channel.GetaaAAAGeneralStaticSdfOneRowData(qTable, qColumn)
        End Function

        ''' <summary>
        ''' The no-argument Get members issue one request each time they are called. Nothing is kept
        ''' between calls, so every call costs a round trip.
        ''' </summary>
        Public Function GetaaAAAManagerSdf() As dsSDFGeneral.aaAAAMngSdfDataTable Implements ISDFGeneralService.GetaaAAAManagerSdf
            Return Channel.GetaaAAAManagerSdf()
        End Function

        ''' <summary>
        ''' The Integer flag is sent as is. The client does not restrict its range.
        ''' </summary>
        Public Function GetaaAAAManagerSdfByIntExt(ByVal InternalExternal As Integer) As dsSDFGeneral.aaAAAMngSdfDataTable Implements ISDFGeneralService.GetaaAAAManagerSdfByIntExt
            Return Channel.GetaaAAAManagerSdfByIntExt(InternalExternal)
        End Function

        Public Function GetaaAAAMngExtMapCashCPPdf() As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable Implements ISDFGeneralService.GetaaAAAMngExtMapCashCPPdf
            Return Channel.GetaaAAAMngExtMapCashCPPdf()
        End Function

        Public Function GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode(ByVal Code As String) As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable Implements ISDFGeneralService.GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode
            Return Channel.GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode(Code)
        End Function

        Public Function GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(ByVal StockCode As String, ByVal qExtMgrCPCode As String) As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable Implements ISDFGeneralService.GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode
            Return Channel.GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(StockCode, qExtMgrCPCode)
        End Function

        ''' <summary>
        ''' The quotation reads here, and UpdateFoAAAQuotationTrn further down, share
        ''' FoAAAQuotationTrnDataTable, so a fetched table can be passed to the update.
        ''' </summary>
        Public Function GetDataByqQuotationID(ByVal qQuotationID As String) As dsSDFGeneral.FoAAAQuotationTrnDataTable Implements ISDFGeneralService.GetDataByqQuotationID
            Return Channel.GetDataByqQuotationID(qQuotationID)
        End Function

        Public Function GetDataByStockcodeProductTypeCPcode(ByVal StockCode As String, ByVal ProductType As String, ByVal CPCode As String) As dsSDFGeneral.FoAAAQuotationTrnDataTable Implements ISDFGeneralService.GetDataByStockcodeProductTypeCPcode
            Return Channel.GetDataByStockcodeProductTypeCPcode(StockCode, ProductType, CPCode)
        End Function

        ''' <summary>
        ''' This method and GetEmailSettingbyID call distinct operations, even though their
        ''' parameters are the same.
        ''' </summary>
        Public Function GetEmailSetting(ByVal EmailID As String) As dsSDFGeneral._EmailSettingDataTable Implements ISDFGeneralService.GetEmailSetting
            Return Channel.GetEmailSetting(EmailID)
        End Function

        Public Function GetEmailSettingbyID(ByVal EmailID As String) As dsSDFGeneral._EmailSettingDataTable Implements ISDFGeneralService.GetEmailSettingbyID
            Return Channel.GetEmailSettingbyID(EmailID)
        End Function

        Public Function GetFileUploadOptionSdf() As dsSDFGeneral.aaAAAFileUploadOptionSdfDataTable Implements ISDFGeneralService.GetFileUploadOptionSdf
            Return Channel.GetFileUploadOptionSdf()
        End Function

        ''' <summary>
        ''' The report-attribute members return dsClReportWizard tables. They are typed differently
        ''' from the dsSDFGeneral results of the other members.
        ''' </summary>
        Public Function GetFundRptAttributeByAttribute(ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetFundRptAttributeByAttribute
            Return Channel.GetFundRptAttributeByAttribute(ReportAttribute)
        End Function

        Public Function GetReportAttributeByRptAttGrpNAttribute(ByVal RptAttGrp As String, ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetReportAttributeByRptAttGrpNAttribute
            Return Channel.GetReportAttributeByRptAttGrpNAttribute(RptAttGrp, ReportAttribute)
        End Function

        Public Function GetReportAttributeByStockCode(ByVal StockCode As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetReportAttributeByStockCode
            Return Channel.GetReportAttributeByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' The arg3 value is forwarded unchanged as the fourth argument.
        ''' </summary>
        Public Function GetspGetCRExportDistinctValue(ByVal RptID As String, ByVal Param As String, ByVal ParamVal As String, ByVal arg3 As Integer) As dsSDFGeneral.spGetCRExportDistinctValueDataTable Implements ISDFGeneralService.GetspGetCRExportDistinctValue
            Return Channel.GetspGetCRExportDistinctValue(RptID, Param, ParamVal, arg3)
        End Function

        Public Function GetStockRptAttributeByAttribute(ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable Implements ISDFGeneralService.GetStockRptAttributeByAttribute
            Return Channel.GetStockRptAttributeByAttribute(ReportAttribute)
        End Function

        ''' <summary>
        ''' Table-valued Subs send the whole table argument in the request. The client does not
        ''' filter the rows by their state.
        ''' </summary>
        Public Sub InsertGeneralStaticSdHst(ByVal DTHST As dsSDFGeneral.aaAAAGeneralStaticHstDataTable) Implements ISDFGeneralService.InsertGeneralStaticSdHst
            Channel.InsertGeneralStaticSdHst(DTHST)
        End Sub

        ''' <summary>
        ''' The parameter named ds is a single DataTable, not a DataSet.
        ''' </summary>
        Public Sub Update_aaAAAMngExtMapCashCPPdf(ByVal ds As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable) Implements ISDFGeneralService.Update_aaAAAMngExtMapCashCPPdf
            Channel.Update_aaAAAMngExtMapCashCPPdf(ds)
        End Sub

        Public Sub Update_Budget(ByVal DT As dsSDFGeneral._BudgetDataTable) Implements ISDFGeneralService.Update_Budget
            Channel.Update_Budget(DT)
        End Sub

        Public Sub Update_RptWidget(ByVal RptWidget As dsSDFGeneral._RptWidgetDataTable) Implements ISDFGeneralService.Update_RptWidget
            Channel.Update_RptWidget(RptWidget)
        End Sub

        Public Sub Update_RptWidgetUser(ByVal RptWidgetUser As dsSDFGeneral._RptWidgetUserDataTable) Implements ISDFGeneralService.Update_RptWidgetUser
            Channel.Update_RptWidgetUser(RptWidgetUser)
        End Sub

        ''' <summary>
        ''' Three scalars are sent in order, with LimitPercentage as a Double.
        ''' </summary>
        Public Sub UpdateaaAAAPriceChangeLimitSdf(ByVal LimitType As String, ByVal ABFCorpEvent As String, ByVal LimitPercentage As Double) Implements ISDFGeneralService.UpdateaaAAAPriceChangeLimitSdf
            Channel.UpdateaaAAAPriceChangeLimitSdf(LimitType, ABFCorpEvent, LimitPercentage)
        End Sub

        Public Sub UpdateFoAAAQuotationTrn(ByVal dt As dsSDFGeneral.FoAAAQuotationTrnDataTable) Implements ISDFGeneralService.UpdateFoAAAQuotationTrn
            Channel.UpdateFoAAAQuotationTrn(dt)
        End Sub

        ''' <summary>
        ''' UpdateGeneralStaticSdf and the two history operations below share this pass-through
        ''' pattern. Each completes only when the service replies.
        ''' </summary>
        Public Sub UpdateGeneralStaticSdf(ByVal lsdfdatatable As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable) Implements ISDFGeneralService.UpdateGeneralStaticSdf
            Channel.UpdateGeneralStaticSdf(lsdfdatatable)
        End Sub

        Public Sub UpdateGeneralStaticSdHst(ByVal DTHST As dsSDFGeneral.aaAAAGeneralStaticHstDataTable) Implements ISDFGeneralService.UpdateGeneralStaticSdHst
            Channel.UpdateGeneralStaticSdHst(DTHST)
        End Sub

        ''' <summary>
        ''' The Integer result from the service is returned unchanged.
        ''' </summary>
        Public Function UpdateRptAttributeSdf(ByVal DTListSelected As dsClReportWizard.aaAAARptAttributeSdfDataTable) As Integer Implements ISDFGeneralService.UpdateRptAttributeSdf
            Return Channel.UpdateRptAttributeSdf(DTListSelected)
        End Function

        ''' <summary>
        ''' GetBudget returns the same table type as Get_BudgetDataByID but takes no filter.
        ''' </summary>
        Public Function GetBudget() As dsSDFGeneral._BudgetDataTable Implements ISDFGeneralService.GetBudget
            Return Channel.GetBudget()
        End Function

    End Class

End Namespace
