' Stand-in for the UtilityService service contract of the RS_UtilityService service reference.
Imports System.ServiceModel

Namespace RS_UtilityService

    <ServiceContract()>
    Partial Public Interface IUtilityService
        ''' <summary>
        ''' Each OperationContract member is one request-reply operation. With no Name set, its name
        ''' on the wire is the method name, and the message body parts take the parameter names.
        ''' Renaming a method or a parameter therefore changes what the service must accept. This
        ''' one returns the typed DsProGenFo chart table, which arrives with its schema.
        ''' </summary>
        <OperationContract()>
        Function GetBoAAANavTwrrHstProductMarketValueChartData(ByVal qFundGrpCode As String, ByVal productType As String, ByVal fromDate As Date, ByVal toDate As Date) As DsProGenFo.pBoAAANavTwrrHstProductMarketValueChartDataDataTable
        ''' <summary>
        ''' KeyValue is typed Object, so the value passed must be of a type the data contract
        ''' serializer already knows, such as String or Integer. Any other runtime type fails when
        ''' the request is written, before the service is reached.
        ''' </summary>
        <OperationContract()>
        Function GetDesc(ByVal DescColumnName As String, ByVal TableName As String, ByVal KeyColumnName As String, ByVal KeyValue As Object, Optional ByVal Criteria As String = "") As String
        <OperationContract()>
        Function GetCompanySetting(ByVal S_Name As String) As String
        <OperationContract()>
        Function g_dtSysNow() As Date
        <OperationContract()>
        Function GetFendarenRunNo(ByVal prefix As String) As String
        <OperationContract()>
        Function GetFendarenRunNoWithTrnCode(ByVal prefix As String, ByVal trnCode As String) As String
        ''' <summary>
        ''' The VB compiler applies Optional defaults at the call site; the contract does not carry
        ''' them. The message always holds all six strings, so the service sees an empty string for
        ''' each argument the caller left out.
        ''' </summary>
        <OperationContract()>
        Function GetLookUpData(ByVal Data As String, ByVal Table As String, Optional ByVal Key As String = "", Optional ByVal Where As String = "", Optional ByVal KeyField As String = "", Optional ByVal OrderBy As String = "") As dsSDFGeneral.GeneralLookUpDataTable
        <OperationContract()>
        Function GetDynamicData(Optional ByVal sql As String = "") As dsSDFSystem.sp_DynamicSQLDataTable
        <OperationContract()>
        Function GetColList(ByVal tableName As String) As dsSDFSystem.sp_DynamicSQLDataTable
        ''' <summary>
        ''' Both arguments default to 0, so a call such as GetBoBizDate() sends cycle 0 and offset
        ''' 0.
        ''' </summary>
        <OperationContract()>
        Function GetBoBizDate(Optional ByVal cycle As Integer = 0, Optional ByVal offset As Integer = 0) As Date
        <OperationContract()>
        Function GetLstBizDateByDate(ByVal bizDate As Date) As Date
        <OperationContract()>
        Function GetWorkDay(ByVal startDate As Date, ByVal days As Integer, Optional ByVal countryId As String = "") As Date
        <OperationContract()>
        Function GetWeekDay(ByVal startDate As Date, ByVal days As Integer) As Date
        <OperationContract()>
        Function GetWorkDayCash(ByVal startDate As Date, ByVal days As Integer, ByVal stockCode As String) As Date
        <OperationContract()>
        Function getRollCheckDate() As Date
        <OperationContract()>
        Function GetAgencyCurrCloseDate() As Date
        <OperationContract()>
        Function GetAgencyLstCLoseDate(ByVal bizDate As Date) As Date
        <OperationContract()>
        Function GetFinYearEnd(ByVal qFundCode As String, ByVal bizDate As Date) As Date
        ''' <summary>
        ''' It returns nothing but is not marked IsOneWay, so the caller still waits for the reply,
        ''' and a service fault comes back as an exception.
        ''' </summary>
        <OperationContract()>
        Sub PerformEncryptionDecryption(ByVal mode As Integer)
        <OperationContract()>
        Function GetGlobalCurrency() As String
        <OperationContract()>
        Function GetFundCurrency(ByVal qFundCode As String) As String
        <OperationContract()>
        Function GetBaseFundCurrency(ByVal qFundCode As String) As String
        <OperationContract()>
        Function GetStockCurrency(ByVal qStockCode As String) As String
        <OperationContract()>
        Function GetStockName(ByVal qStockCode As String) As String
        <OperationContract()>
        Function GetFundType(ByVal qFundCode As String) As Integer
        <OperationContract()>
        Function GetFundFXSource(ByVal qFundCode As String) As Integer
        <OperationContract()>
        Function GetFundCshAccruedValuation(ByVal qFundCode As String) As Integer
        <OperationContract()>
        Function GetExpFlagByFund(ByVal qFundCode As String) As Boolean
        <OperationContract()>
        Function GetGSTExpFlagByFund(ByVal qFundCode As String) As Boolean
        <OperationContract()>
        Function CheckExtFundMng(ByVal qFundCode As String) As Boolean
        <OperationContract()>
        Function GetCloseCycle(ByVal qFundCode As String, ByVal qStockCode As String) As Integer
        <OperationContract()>
        Function GetFundCycle(ByVal qFundCode As String) As Integer
        <OperationContract()>
        Function GetStockCycle(ByVal qStockCode As String) As Integer
        <OperationContract()>
        Function GetCashCycle(ByVal qFundCode As String, Optional ByVal qStockCode As String = "") As Integer
        <OperationContract()>
        Function GetNoOfSettleDays(ByVal qExchgCode As String, ByVal qStockCode As String) As Integer
        <OperationContract()>
        Function CheckRecExist(ByVal field As String, ByVal value As String, ByVal tableName As String, Optional ByVal condition As String = "") As Boolean
        <OperationContract()>
        Function CurrencyRound(ByVal amount As Decimal, ByVal currencyCode As String) As Decimal
        <OperationContract()>
        Function CustomRound(ByVal amount As Decimal, ByVal decimalPoint As Integer, ByVal roundOption As Integer) As Decimal
        ''' <summary>
        ''' The nine values go in this order. When qFundCode, qStockCode and fxSource are left out,
        ''' an empty string, an empty string and 0 are sent, and the service gets them like any
        ''' other value.
        ''' </summary>
        <OperationContract()>
        Function GetExchangeRate(ByVal rateDate As Date, ByVal fromCurrency As String, ByVal toCurrency As String, ByVal unit As Integer, ByVal rateType As String, ByVal decimalPoint As Integer, Optional ByVal qFundCode As String = "", Optional ByVal qStockCode As String = "", Optional ByVal fxSource As Integer = 0) As Decimal
        <OperationContract()>
        Function GetAmountByCcyPairExchg(ByVal currencyPair As String, ByVal baseCurrency As String, ByVal amount As Decimal, ByVal rate As Decimal) As Decimal
        <OperationContract()>
        Function CalcCcyPairExchgRate(ByVal currencyPair As String, ByVal currencyCode As String, ByVal firstAmount As Decimal, ByVal secondCurrency As String, ByVal secondAmount As Decimal) As Decimal
        <OperationContract()>
        Function GetTaxRateByTaxCodeNDate(ByVal taxCode As String, ByVal taxDate As Date, ByVal qCountryID As String, ByVal qFundCode As String, ByVal qStockCode As String, Optional ByVal trnCode As String = "") As Decimal
        <OperationContract()>
        Function GetTaxFixAmtByTaxCodeNDate(ByVal taxCode As String, ByVal taxDate As Date, ByVal qCountryID As String, ByVal qFundCode As String, ByVal qStockCode As String, Optional ByVal trnCode As String = "") As Decimal
        <OperationContract()>
        Function GetBndYieldTolerance() As Decimal
        <OperationContract()>
        Function GetTranInvType(ByVal qFundCode As String, ByVal qStockCode As String, ByVal productType As String, ByVal tradeDate As Date, ByVal trnCode As String, ByVal isBuy As Boolean) As String
        ''' <summary>
        ''' This operation has eighteen parameters, eleven of them optional, and p9, p11, p13 and
        ''' p14 carry those names onto the wire. The client passes every argument by position, so
        ''' inserting or reordering a parameter must be done here and in the client at once.
        ''' </summary>
        <OperationContract()>
        Function AutoCreateSecurity(ByVal qStockCode As String, ByVal stockName As String, ByVal description As String, ByVal productType As String, ByVal assetClass As String, ByVal qCPCode As String, ByVal currencyCode As String, Optional ByVal assetAccType As String = "", Optional ByVal p9 As String = "", Optional ByVal derType As String = "", Optional ByVal p11 As Integer = 0, Optional ByVal approved As Boolean = False, Optional ByVal p13 As String = "", Optional ByVal p14 As String = "", Optional ByVal calcMethod As Integer = 0, Optional ByVal currencyPair As String = "", Optional ByVal interestRate As Double = 0, Optional ByVal dayCountBasis As Integer = 0) As Boolean
        ''' <summary>
        ''' Name sets the wire name to DownloadFile while the method is DownloadFileBytes, which
        ''' leaves DownloadFile free on the client for its Stream-returning wrapper. The whole file
        ''' travels as one byte array, so its size is bounded by the binding's message size limits.
        ''' </summary>
        <OperationContract(Name:="DownloadFile")>
        Function DownloadFileBytes(ByVal folder As String, ByVal fileName As String) As Byte()
        ''' <summary>
        ''' The order here is fileName then folder, against folder then fileName in DownloadFile.
        ''' Swapping them still compiles, since both are strings.
        ''' </summary>
        <OperationContract(Name:="UploadFile")>
        Sub UploadFileBytes(ByVal fileName As String, ByVal folder As String, ByVal U_ID As String, ByVal data As Byte())
        ''' <summary>
        ''' This operation is also renamed on the wire. The service's result for the given date and
        ''' fund group comes back as a single byte array, which the client wraps as a stream.
        ''' </summary>
        <OperationContract(Name:="GenerateAndDownloadISSHoldingReport")>
        Function GenerateAndDownloadISSHoldingReportBytes(ByVal reportDate As Date, ByVal qFundGrpCode As String) As Byte()
        <OperationContract()>
        Function GetBoAAAPositionMstHstByFundGrpDate(ByVal CmbFundGrp As String, ByVal DtDate As Date) As DsProGenFo.BoAAAPositionMstHst_OverviewDataTable
        ''' <summary>
        ''' The third parameter is a Date named GetBoBizDate, the same name as an operation above.
        ''' In an implementing method body, that name refers to the parameter, not to the operation.
        ''' </summary>
        <OperationContract()>
        Function StockViewDropdownList(ByVal m_sProductType As String, ByVal strKeyLike As String, ByVal GetBoBizDate As Date) As dsSDFCommon.StockViewDropListDataTable
    End Interface

End Namespace
