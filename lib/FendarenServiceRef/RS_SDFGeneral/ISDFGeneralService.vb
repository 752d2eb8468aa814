' Stand-in for the SDFGeneralService service contract of the RS_SDFGeneral service reference.
Imports System.ServiceModel

Namespace RS_SDFGeneral

    <ServiceContract()>
    Partial Public Interface ISDFGeneralService
        ''' <summary>
        ''' Each OperationContract member becomes one service operation named after its method.
        ''' Renaming a method here changes the operation name on the wire, which the service must
        ''' match. Subs are not marked one-way, so the caller still waits for the reply.
        ''' </summary>
        <OperationContract()>
        Sub AddGeneralStaticSdf(ByVal Table As String, ByVal Column As String)
        ''' <summary>
        ''' Email_GetLog returns the notification table. Email_RefreshEmailStatus below returns
        ''' nothing and takes the fund code and report type first, not last. Callers must follow
        ''' each signature's own argument order.
        ''' </summary>
        <OperationContract()>
        Function Email_GetLog(ByVal DtStart As Date, ByVal AddDays As Date, ByVal FundCode As String, ByVal ReportType As String, ByVal Status As String) As dsSDFGeneral._EmailNotificationDataTable
        <OperationContract()>
        Sub Email_RefreshEmailStatus(ByVal FundCode As String, ByVal ReportType As String, ByVal DtStart As Date, ByVal AddTicks As Date)
        ''' <summary>
        ''' The budget table comes back filtered by five string keys. GetBudget at the end takes no
        ''' arguments, and Update_Budget accepts the same table type.
        ''' </summary>
        <OperationContract()>
        Function Get_BudgetDataByID(ByVal qBudgetCode As String, ByVal Year As String, ByVal GroupTitle As String, ByVal Currency As String, ByVal qAssetClass As String) As dsSDFGeneral._BudgetDataTable
        <OperationContract()>
        Function Get_RptWidgetByUserID(ByVal UserID As String) As dsSDFGeneral._RptWidgetDataTable
        <OperationContract()>
        Function Get_RptWidgetUserByUserID(ByVal UserID As String) As dsSDFGeneral._RptWidgetUserDataTable
        ''' <summary>
        ''' All four parameters are typed as shown, and the Date parameters are passed as Date
        ''' values.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAGeneralStaticHstbyDatenTableNamenFieldNamenIDCode(ByVal qTable As Date, ByVal qColumn As Date, ByVal BoBizdate As Date, ByVal AWF_DefaultValue As Integer) As dsSDFGeneral.aaAAAGeneralStaticHstDataTable
        <OperationContract()>
        Function GetaaAAAGeneralStaticHstbyTableNamenFieldName(ByVal qTable As String, ByVal qcolumn As String) As dsSDFGeneral.aaAAAGeneralStaticHstDataTable
        ''' <summary>
        ''' Three operations return aaAAAGeneralStaticSdfDataTable: this one by table name, one with
        ''' no filter, and one by table and column. UpdateGeneralStaticSdf takes the same type back.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAGeneralStaticSdfbyqTable(ByVal AW_TableName As String) As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
        <OperationContract()>
        Function GetaaAAAGeneralStaticSdfData() As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
        ''' <summary>
        ''' This operation returns a Boolean, not a table, for a table/column pair.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAGeneralStaticSdfDatabyqTablenqColumn(ByVal Table As String, ByVal Column As String) As Boolean
        <OperationContract()>
        Function GetaaAAAGeneralStaticSdfOneRowData(ByVal qTable As String, ByVal qColumn As String) As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable
        <OperationContract()>
        Function GetaaAAAManagerSdf() As dsSDFGeneral.aaAAAMngSdfDataTable
        ''' <summary>
        ''' InternalExternal is an Integer filter over the same manager table that
        ''' GetaaAAAManagerSdf returns unfiltered.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAManagerSdfByIntExt(ByVal InternalExternal As Integer) As dsSDFGeneral.aaAAAMngSdfDataTable
        <OperationContract()>
        Function GetaaAAAMngExtMapCashCPPdf() As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
        <OperationContract()>
        Function GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode(ByVal Code As String) As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
        ''' <summary>
        ''' The ExtMapCashCP operations return the full set, a set filtered by one code, or a set
        ''' filtered by stock code plus code. Update_aaAAAMngExtMapCashCPPdf accepts the same table
        ''' type.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(ByVal StockCode As String, ByVal qExtMgrCPCode As String) As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
        <OperationContract()>
        Function GetDataByqQuotationID(ByVal qQuotationID As String) As dsSDFGeneral.FoAAAQuotationTrnDataTable
        <OperationContract()>
        Function GetDataByStockcodeProductTypeCPcode(ByVal StockCode As String, ByVal ProductType As String, ByVal CPCode As String) As dsSDFGeneral.FoAAAQuotationTrnDataTable
        ''' <summary>
        ''' GetEmailSetting and GetEmailSettingbyID have identical signatures. They differ only in
        ''' operation name, which keeps the contract free of duplicate names.
        ''' </summary>
        <OperationContract()>
        Function GetEmailSetting(ByVal EmailID As String) As dsSDFGeneral._EmailSettingDataTable
        <OperationContract()>
        Function GetEmailSettingbyID(ByVal EmailID As String) As dsSDFGeneral._EmailSettingDataTable
        <OperationContract()>
        Function GetFileUploadOptionSdf() As dsSDFGeneral.aaAAAFileUploadOptionSdfDataTable
        ''' <summary>
        ''' The report-attribute operations exchange dsClReportWizard tables, not dsSDFGeneral ones,
        ''' although both datasets live in this namespace.
        ''' </summary>
        <OperationContract()>
        Function GetFundRptAttributeByAttribute(ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable
        <OperationContract()>
        Function GetReportAttributeByRptAttGrpNAttribute(ByVal RptAttGrp As String, ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable
        <OperationContract()>
        Function GetReportAttributeByStockCode(ByVal StockCode As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable
        <OperationContract()>
        Function GetspGetCRExportDistinctValue(ByVal RptID As String, ByVal Param As String, ByVal ParamVal As String, ByVal arg3 As Integer) As dsSDFGeneral.spGetCRExportDistinctValueDataTable
        <OperationContract()>
        Function GetStockRptAttributeByAttribute(ByVal ReportAttribute As String) As dsClReportWizard.aaAAARptAttributeSdfDataTable
        ''' <summary>
        ''' Insert and update of the history rows are separate operations over the same table type.
        ''' </summary>
        <OperationContract()>
        Sub InsertGeneralStaticSdHst(ByVal DTHST As dsSDFGeneral.aaAAAGeneralStaticHstDataTable)
        <OperationContract()>
        Sub Update_aaAAAMngExtMapCashCPPdf(ByVal ds As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable)
        <OperationContract()>
        Sub Update_Budget(ByVal DT As dsSDFGeneral._BudgetDataTable)
        <OperationContract()>
        Sub Update_RptWidget(ByVal RptWidget As dsSDFGeneral._RptWidgetDataTable)
        <OperationContract()>
        Sub Update_RptWidgetUser(ByVal RptWidgetUser As dsSDFGeneral._RptWidgetUserDataTable)
        ''' <summary>
        ''' This update takes three scalar arguments, not a table, with LimitPercentage as a Double.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaAAAPriceChangeLimitSdf(ByVal LimitType As String, ByVal ABFCorpEvent As String, ByVal LimitPercentage As Double)
        <OperationContract()>
        Sub UpdateFoAAAQuotationTrn(ByVal dt As dsSDFGeneral.FoAAAQuotationTrnDataTable)
        <OperationContract()>
        Sub UpdateGeneralStaticSdf(ByVal lsdfdatatable As dsSDFGeneral.aaAAAGeneralStaticSdfDataTable)
        <OperationContract()>
        Sub UpdateGeneralStaticSdHst(ByVal DTHST As dsSDFGeneral.aaAAAGeneralStaticHstDataTable)
        ''' <summary>
        ''' UpdateRptAttributeSdf is the only update that returns a value, an Integer.
        ''' </summary>
        <OperationContract()>
        Function UpdateRptAttributeSdf(ByVal DTListSelected As dsClReportWizard.aaAAARptAttributeSdfDataTable) As Integer
        <OperationContract()>
        Function GetBudget() As dsSDFGeneral._BudgetDataTable
    End Interface

End Namespace
