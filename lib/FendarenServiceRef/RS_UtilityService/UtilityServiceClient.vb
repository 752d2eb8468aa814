' Stand-in for the UtilityService client of the RS_UtilityService service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_UtilityService

    Partial Public Class UtilityServiceClient
        Inherits ClientBase(Of IUtilityService)
        Implements IUtilityService

        ''' <summary>
        ''' This is the only constructor declared for this client: ClientBase builds the channel
        ''' factory from the given binding and address. Endpoint behaviours such as
        ''' UnnamedDataTableBehavior take effect only if they are added to Endpoint.Behaviors before
        ''' the channel is first opened, because the factory applies them when it opens.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every method from here through StockViewDropdownList forwards its arguments unchanged
        ''' and in order to Channel. A service fault surfaces as a FaultException. After a
        ''' communication failure the client is left Faulted and must be replaced rather than
        ''' reused.
        ''' </summary>
        Public Function GetBoAAANavTwrrHstProductMarketValueChartData(ByVal qFundGrpCode As String, ByVal productType As String, ByVal fromDate As Date, ByVal toDate As Date) As DsProGenFo.pBoAAANavTwrrHstProductMarketValueChartDataDataTable Implements IUtilityService.GetBoAAANavTwrrHstProductMarketValueChartData
            Return Channel.GetBoAAANavTwrrHstProductMarketValueChartData(qFundGrpCode, productType, fromDate, toDate)
        End Function

        ''' <summary>
        ''' KeyValue is forwarded as Object, and its runtime type decides how it is serialized, so a
        ''' type the serializer does not know fails here on the client side.
        ''' </summary>
        Public Function GetDesc(ByVal DescColumnName As String, ByVal TableName As String, ByVal KeyColumnName As String, ByVal KeyValue As Object, Optional ByVal Criteria As String = "") As String Implements IUtilityService.GetDesc
            Return Channel.GetDesc(DescColumnName, TableName, KeyColumnName, KeyValue, Criteria)
        End Function

        Public Function GetCompanySetting(ByVal S_Name As String) As String Implements IUtilityService.GetCompanySetting
            Return Channel.GetCompanySetting(S_Name)
        End Function

        ''' <summary>
        ''' The Date comes from the service, not from this machine's clock, and each call is a round
        ''' trip.
        ''' </summary>
        Public Function g_dtSysNow() As Date Implements IUtilityService.g_dtSysNow
            Return Channel.g_dtSysNow()
        End Function

        Public Function GetFendarenRunNo(ByVal prefix As String) As String Implements IUtilityService.GetFendarenRunNo
            Return Channel.GetFendarenRunNo(prefix)
        End Function

        Public Function GetFendarenRunNoWithTrnCode(ByVal prefix As String, ByVal trnCode As String) As String Implements IUtilityService.GetFendarenRunNoWithTrnCode
            Return Channel.GetFendarenRunNoWithTrnCode(prefix, trnCode)
        End Function

        ''' <summary>
        ''' The defaults declared here are what callers of the client get when they omit arguments.
        ''' A call with only Data and Table sends four empty strings for Key, Where, KeyField and
        ''' OrderBy.
        ''' </summary>
        Public Function GetLookUpData(ByVal Data As String, ByVal Table As String, Optional ByVal Key As String = "", Optional ByVal Where As String = "", Optional ByVal KeyField As String = "", Optional ByVal OrderBy As String = "") As dsSDFGeneral.GeneralLookUpDataTable Implements IUtilityService.GetLookUpData
            Return Channel.GetLookUpData(Data, Table, Key, Where, KeyField, OrderBy)
        End Function

        Public Function GetDynamicData(Optional ByVal sql As String = "") As dsSDFSystem.sp_DynamicSQLDataTable Implements IUtilityService.GetDynamicData
            Return Channel.GetDynamicData(sql)
        End Function

        Public Function GetColList(ByVal tableName As String) As dsSDFSystem.sp_DynamicSQLDataTable Implements IUtilityService.GetColList
            Return Channel.GetColList(tableName)
        End Function

        ''' <summary>
        ''' GetBoBizDate() with no arguments sends cycle 0 and offset 0; GetBoBizDate(1) sends cycle
        ''' 1 and offset 0.
        ''' </summary>
        Public Function GetBoBizDate(Optional ByVal cycle As Integer = 0, Optional ByVal offset As Integer = 0) As Date Implements IUtilityService.GetBoBizDate
            Return Channel.GetBoBizDate(cycle, offset)
        End Function

        Public Function GetLstBizDateByDate(ByVal bizDate As Date) As Date Implements IUtilityService.GetLstBizDateByDate
            Return Channel.GetLstBizDateByDate(bizDate)
        End Function

        ''' <summary>
        ''' countryId defaults to an empty string, so GetWorkDay(d, 3) sends d, 3 and an empty
        ''' string.
        ''' </summary>
        Public Function GetWorkDay(ByVal startDate As Date, ByVal days As Integer, Optional ByVal countryId As String = "") As Date Implements IUtilityService.GetWorkDay
            Return Channel.GetWorkDay(startDate, days, countryId)
        End Function

        Public Function GetWeekDay(ByVal startDate As Date, ByVal days As Integer) As Date Implements IUtilityService.GetWeekDay
            Return Channel.GetWeekDay(startDate, days)
        End Function

        Public Function GetWorkDayCash(ByVal startDate As Date, ByVal days As Integer, ByVal stockCode As String) As Date Implements IUtilityService.GetWorkDayCash
            Return Channel.GetWorkDayCash(startDate, days, stockCode)
        End Function

        Public Function getRollCheckDate() As Date Implements IUtilityService.getRollCheckDate
            Return Channel.getRollCheckDate()
        End Function

        Public Function GetAgencyCurrCloseDate() As Date Implements IUtilityService.GetAgencyCurrCloseDate
            Return Channel.GetAgencyCurrCloseDate()
        End Function

        Public Function GetAgencyLstCLoseDate(ByVal bizDate As Date) As Date Implements IUtilityService.GetAgencyLstCLoseDate
            Return Channel.GetAgencyLstCLoseDate(bizDate)
        End Function

        Public Function GetFinYearEnd(ByVal qFundCode As String, ByVal bizDate As Date) As Date Implements IUtilityService.GetFinYearEnd
            Return Channel.GetFinYearEnd(qFundCode, bizDate)
        End Function

        ''' <summary>
        ''' Channel.PerformEncryptionDecryption blocks until the service replies, since the
        ''' operation is request-reply. This Sub returns only once the service has finished or
        ''' faulted.
        ''' </summary>
        Public Sub PerformEncryptionDecryption(ByVal mode As Integer) Implements IUtilityService.PerformEncryptionDecryption
            Channel.PerformEncryptionDecryption(mode)
        End Sub

        Public Function GetGlobalCurrency() As String Implements IUtilityService.GetGlobalCurrency
            Return Channel.GetGlobalCurrency()
        End Function

        Public Function GetFundCurrency(ByVal qFundCode As String) As String Implements IUtilityService.GetFundCurrency
            Return Channel.GetFundCurrency(qFundCode)
        End Function

        Public Function GetBaseFundCurrency(ByVal qFundCode As String) As String Implements IUtilityService.GetBaseFundCurrency
            Return Channel.GetBaseFundCurrency(qFundCode)
        End Function

        Public Function GetStockCurrency(ByVal qStockCode As String) As String Implements IUtilityService.GetStockCurrency
            Return Channel.GetStockCurrency(qStockCode)
        End Function

        Public Function GetStockName(ByVal qStockCode As String) As String Implements IUtilityService.GetStockName
            Return Channel.GetStockName(qStockCode)
        End Function

        Public Function GetFundType(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundType
            Return Channel.GetFundType(qFundCode)
        End Function

        Public Function GetFundFXSource(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundFXSource
            Return Channel.GetFundFXSource(qFundCode)
        End Function

        Public Function GetFundCshAccruedValuation(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundCshAccruedValuation
            Return Channel.GetFundCshAccruedValuation(qFundCode)
        End Function

        Public Function GetExpFlagByFund(ByVal qFundCode As String) As Boolean Implements IUtilityService.GetExpFlagByFund
            Return Channel.GetExpFlagByFund(qFundCode)
        End Function

        Public Function GetGSTExpFlagByFund(ByVal qFundCode As String) As Boolean Implements IUtilityService.GetGSTExpFlagByFund
            Return Channel.GetGSTExpFlagByFund(qFundCode)
        End Function

        Public Function CheckExtFundMng(ByVal qFundCode As String) As Boolean Implements IUtilityService.CheckExtFundMng
            Return Channel.CheckExtFundMng(qFundCode)
        End Function

        Public Function GetCloseCycle(ByVal qFundCode As String, ByVal qStockCode As String) As Integer Implements IUtilityService.GetCloseCycle
            Return Channel.GetCloseCycle(qFundCode, qStockCode)
        End Function

        Public Function GetFundCycle(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundCycle
            Return Channel.GetFundCycle(qFundCode)
        End Function

        Public Function GetStockCycle(ByVal qStockCode As String) As Integer Implements IUtilityService.GetStockCycle
            Return Channel.GetStockCycle(qStockCode)
        End Function

        ''' <summary>
        ''' When qStockCode is omitted, an empty string is sent, so the service gets a value either
        ''' way.
        ''' </summary>
        Public Function GetCashCycle(ByVal qFundCode As String, Optional ByVal qStockCode As String = "") As Integer Implements IUtilityService.GetCashCycle
            Return Channel.GetCashCycle(qFundCode, qStockCode)
        End Function

        Public Function GetNoOfSettleDays(ByVal qExchgCode As String, ByVal qStockCode As String) As Integer Implements IUtilityService.GetNoOfSettleDays
            Return Channel.GetNoOfSettleDays(qExchgCode, qStockCode)
        End Function

        Public Function CheckRecExist(ByVal field As String, ByVal value As String, ByVal tableName As String, Optional ByVal condition As String = "") As Boolean Implements IUtilityService.CheckRecExist
            Return Channel.CheckRecExist(field, value, tableName, condition)
        End Function

        Public Function CurrencyRound(ByVal amount As Decimal, ByVal currencyCode As String) As Decimal Implements IUtilityService.CurrencyRound
            Return Channel.CurrencyRound(amount, currencyCode)
        End Function

        Public Function CustomRound(ByVal amount As Decimal, ByVal decimalPoint As Integer, ByVal roundOption As Integer) As Decimal Implements IUtilityService.CustomRound
            Return Channel.CustomRound(amount, decimalPoint, roundOption)
        End Function

        ''' <summary>
        ''' The nine arguments are forwarded in the contract's order. When qFundCode, qStockCode and
        ''' fxSource are omitted, empty strings and 0 are sent.
        ''' </summary>
        Public Function GetExchangeRate(ByVal rateDate As Date, ByVal fromCurrency As String, ByVal toCurrency As String, ByVal unit As Integer, ByVal rateType As String, ByVal decimalPoint As Integer, Optional ByVal qFundCode As String = "", Optional ByVal qStockCode As String = "", Optional ByVal fxSource As Integer = 0) As Decimal Implements IUtilityService.GetExchangeRate
            Return Channel.GetExchangeRate(rateDate, fromCurrency, toCurrency, unit, rateType, decimalPoint, qFundCode, qStockCode, fxSource)
        End Function

        Public Function GetAmountByCcyPairExchg(ByVal currencyPair As String, ByVal baseCurrency As String, ByVal amount As Decimal, ByVal rate As Decimal) As Decimal Implements IUtilityService.GetAmountByCcyPairExchg
            Return Channel.GetAmountByCcyPairExchg(currencyPair, baseCurrency, amount, rate)
        End Function

        Public Function CalcCcyPairExchgRate(ByVal currencyPair As String, ByVal currencyCode As String, ByVal firstAmount As Decimal, ByVal secondCurrency As String, ByVal secondAmount As Decimal) As Decimal Implements IUtilityService.CalcCcyPairExchgRate
            Return Channel.CalcCcyPairExchgRate(currencyPair, currencyCode, firstAmount, secondCurrency, secondAmount)
        End Function

        Public Function GetTaxRateByTaxCodeNDate(ByVal taxCode As String, ByVal taxDate As Date, ByVal qCountryID As String, ByVal qFundCode As String, ByVal qStockCode As String, Optional ByVal trnCode As String = "") As Decimal Implements IUtilityService.GetTaxRateByTaxCodeNDate
            Return Channel.GetTaxRateByTaxCodeNDate(taxCode, taxDate, qCountryID, qFundCode, qStockCode, trnCode)
        End Function

        Public Function GetTaxFixAmtByTaxCodeNDate(ByVal taxCode As String, ByVal taxDate As Date, ByVal qCountryID As String, ByVal qFundCode As String, ByVal qStockCode As String, Optional ByVal trnCode As String = "") As Decimal Implements IUtilityService.GetTaxFixAmtByTaxCodeNDate
            Return Channel.GetTaxFixAmtByTaxCodeNDate(taxCode, taxDate, qCountryID, qFundCode, qStockCode, trnCode)
        End Function

        Public Function GetBndYieldTolerance() As Decimal Implements IUtilityService.GetBndYieldTolerance
            Return Channel.GetBndYieldTolerance()
        End Function

        Public Function GetTranInvType(ByVal qFundCode As String, ByVal qStockCode As String, ByVal productType As String, ByVal tradeDate As Date, ByVal trnCode As String, ByVal isBuy As Boolean) As String Implements IUtilityService.GetTranInvType
            Return Channel.GetTranInvType(qFundCode, qStockCode, productType, tradeDate, trnCode, isBuy)
        End Function

        ''' <summary>
        ''' All eighteen arguments are passed by position, so this list must stay in step with the
        ''' contract's parameter order. Two adjacent parameters of the same type, such as p13 and
        ''' p14, would swap silently.
        ''' </summary>
        Public Function AutoCreateSecurity(ByVal qStockCode As String, ByVal stockName As String, ByVal description As String, ByVal productType As String, ByVal assetClass As String, ByVal qCPCode As String, ByVal currencyCode As String, Optional ByVal assetAccType As String = "", Optional ByVal p9 As String = "", Optional ByVal derType As String = "", Optional ByVal p11 As Integer = 0, Optional ByVal approved As Boolean = False, Optional ByVal p13 As String = "", Optional ByVal p14 As String = "", Optional ByVal calcMethod As Integer = 0, Optional ByVal currencyPair As String = "", Optional ByVal interestRate As Double = 0, Optional ByVal dayCountBasis As Integer = 0) As Boolean Implements IUtilityService.AutoCreateSecurity
            Return Channel.AutoCreateSecurity(qStockCode, stockName, description, productType, assetClass, qCPCode, currencyCode, assetAccType, p9, derType, p11, approved, p13, p14, calcMethod, currencyPair, interestRate, dayCountBasis)
        End Function

        ''' <summary>
        ''' This implements the operation named DownloadFile on the wire, and the whole file is
        ''' returned as one array held in memory.
        ''' </summary>
        Public Function DownloadFileBytes(ByVal folder As String, ByVal fileName As String) As Byte() Implements IUtilityService.DownloadFileBytes
            Return Channel.DownloadFileBytes(folder, fileName)
        End Function

        ''' <summary>
        ''' The data is sent as one array in the message. The argument order is fileName then
        ''' folder, unlike DownloadFileBytes.
        ''' </summary>
        Public Sub UploadFileBytes(ByVal fileName As String, ByVal folder As String, ByVal U_ID As String, ByVal data As Byte()) Implements IUtilityService.UploadFileBytes
            Channel.UploadFileBytes(fileName, folder, U_ID, data)
        End Sub

        Public Function GenerateAndDownloadISSHoldingReportBytes(ByVal reportDate As Date, ByVal qFundGrpCode As String) As Byte() Implements IUtilityService.GenerateAndDownloadISSHoldingReportBytes
            Return Channel.GenerateAndDownloadISSHoldingReportBytes(reportDate, qFundGrpCode)
        End Function

        Public Function GetBoAAAPositionMstHstByFundGrpDate(ByVal CmbFundGrp As String, ByVal DtDate As Date) As DsProGenFo.BoAAAPositionMstHst_OverviewDataTable Implements IUtilityService.GetBoAAAPositionMstHstByFundGrpDate
            Return Channel.GetBoAAAPositionMstHstByFundGrpDate(CmbFundGrp, DtDate)
        End Function

        ''' <summary>
        ''' Inside this method, GetBoBizDate is the Date parameter, which hides the client's own
        ''' GetBoBizDate function. The value forwarded is the caller's date, and no extra service
        ''' call is made.
        ''' </summary>
        Public Function StockViewDropdownList(ByVal m_sProductType As String, ByVal strKeyLike As String, ByVal GetBoBizDate As Date) As dsSDFCommon.StockViewDropListDataTable Implements IUtilityService.StockViewDropdownList
            Return Channel.StockViewDropdownList(m_sProductType, strKeyLike, GetBoBizDate)
        End Function

        ''' <summary>
        ''' This gives callers a Stream over the downloaded bytes. The MemoryStream wraps the
        ''' returned array directly at position 0 and cannot grow. Since the whole file is already
        ''' in memory, the stream saves no memory. If the service returns Nothing, the MemoryStream
        ''' constructor throws ArgumentNullException.
        ''' </summary>
        Public Function DownloadFile(ByVal folder As String, ByVal fileName As String) As IO.Stream
            Return New IO.MemoryStream(DownloadFileBytes(folder, fileName))
        End Function
        
        ''' <summary>
        ''' This is the Stream counterpart of UploadFileBytes. The caller keeps ownership of the
        ''' stream, which is neither rewound nor disposed here.
        ''' </summary>
        Public Sub UploadFile(ByVal fileName As String, ByVal folder As String, ByVal U_ID As String, ByVal stream As IO.Stream)
            ' Using disposes the buffer once the array has been taken and sent, including when the
            ' upload throws.
            Using buffer As New IO.MemoryStream()
                ' CopyTo reads from the stream's current position to its end. A 10 KB stream
                ' already read to 4 KB uploads only the last 6 KB, and a stream at its end uploads
                ' an empty array. The stream must be readable.
                stream.CopyTo(buffer)
                ' ToArray copies the buffered bytes into a new array of exactly the copied length,
                ' whatever the buffer's capacity.
                UploadFileBytes(fileName, folder, U_ID, buffer.ToArray())
            End Using
        End Sub
        
        ''' <summary>
        ''' This follows the same pattern as DownloadFile: the report bytes are wrapped at position
        ''' 0, and a Nothing result throws ArgumentNullException.
        ''' </summary>
        Public Function GenerateAndDownloadISSHoldingReport(ByVal reportDate As Date, ByVal qFundGrpCode As String) As IO.Stream
            Return New IO.MemoryStream(GenerateAndDownloadISSHoldingReportBytes(reportDate, qFundGrpCode))
        End Function

    End Class

End Namespace
