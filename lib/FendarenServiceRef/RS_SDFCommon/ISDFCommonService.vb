' Stand-in for the SDFCommonService service contract of the RS_SDFCommon service reference.
Imports System.ServiceModel

Namespace RS_SDFCommon

    <ServiceContract()>
    Partial Public Interface ISDFCommonService
        ''' <summary>
        ''' Every OperationContract method becomes a request-reply operation named after the method.
        ''' Renaming one here changes the operation the client asks for, and the service must match
        ''' it. Sub operations are not one-way, so callers still wait for the reply and receive
        ''' service errors.
        ''' </summary>
        <OperationContract()>
        Sub AddCommonHoliday(ByVal CountryID As String, ByVal dt As Date, ByVal Description As String)
        <OperationContract()>
        Sub AddPublicHoliday(ByVal CountryID As String, ByVal State As String, ByVal dt As Date, ByVal Description As String)
        ''' <summary>
        ''' Result is ByRef, so WCF sends it in the request and writes the service's value back from
        ''' the reply. dtHolidays is a plain DataTable; a DataTable without a TableName cannot be
        ''' serialized, so the caller must name it.
        ''' </summary>
        <OperationContract()>
        Sub AddSecurityHoliday(ByVal dtHolidays As DataTable, ByRef Result As Integer)
        ''' <summary>
        ''' Identifies the holiday by date alone, whereas DeletePublicHoliday also takes a country
        ''' and a state.
        ''' </summary>
        <OperationContract()>
        Sub DeleteCommonHoliday(ByVal dt As Date)
        <OperationContract()>
        Sub DeletePublicHoliday(ByVal CountryID As String, ByVal State As String, ByVal dt As Date)
        <OperationContract()>
        Function Get3YrsHoliday(ByVal CoCountryID As String, ByVal StateID As String, ByVal BoBizDate As Integer) As dsSDFCommon.aaAAAHolidaySdfDataTable
        <OperationContract()>
        Function GetaaAAAExchangeSdfByExchangeCode(ByVal ExchangeCode As String) As dsSDFCommon.aaAAAExchangeSdfDataTable
        <OperationContract()>
        Function GetCommonHoliday(ByVal CountryID As String) As dsSDFCommon.aaAAACommonHolidaySdfDataTable
        <OperationContract()>
        Function GetCommonHolidayByHol(ByVal CountryCode As String, ByVal DayMonth As String) As dsSDFCommon.aaAAACommonHolidaySdfDataTable
        <OperationContract()>
        Function GetCompanyByID(ByVal g_CurrentCompanyID As String) As dsSDFCommon.aaAAACompanySdfDataTable
        <OperationContract()>
        Function GetCurrency() As dsSDFCommon.aaAAACurrencySdfDataTable
        <OperationContract()>
        Function GetHoliday(ByVal CountryID As String, ByVal State As String, ByVal NumYear As Decimal) As dsSDFCommon.aaAAAHolidaySdfDataTable
        <OperationContract()>
        Function GetHolidayByCountryHol(ByVal CountryCode As String, ByVal DateValue As Date) As dsSDFCommon.aaAAAHolidaySdfDataTable
        <OperationContract()>
        Function GetHolidayByCountryIDBYStateBYDate(ByVal country As String, ByVal state As String, ByVal parsedDate As Date) As dsSDFCommon.aaAAAHolidaySdfDataTable
        ''' <summary>
        ''' All seven parameters are String, Top included, so arguments passed in the wrong order
        ''' still compile. Callers must follow this signature's order exactly.
        ''' </summary>
        <OperationContract()>
        Function GetLookUpDataDynamically(ByVal TableName As String, ByVal KeyColumn As String, ByVal DescColumn As String, ByVal Columns As String, ByVal Key As String, ByVal Condition As String, ByVal Top As String) As dsSDFCommon.pDynamicLookUpDataTable
        <OperationContract()>
        Function GetRSPDataByClientBankNo(ByVal PayRefNo As String) As dsSDFCommon.spGetRSPDataDataTable
        <OperationContract()>
        Function GetSectorDetailsbySectorList(ByVal SectorList As String) As dsSDFCommon.aaAAASectorKLSESdfDataTable
        ''' <summary>
        ''' The typed table travels as serialized data. Changes the service makes to these rows are
        ''' not sent back into the caller's table.
        ''' </summary>
        <OperationContract()>
        Sub UpdateCompany(ByVal DTCompany As dsSDFCommon.aaAAACompanySdfDataTable)
        ''' <summary>
        ''' Like UpdateCompany, it sends the whole table and returns nothing, so the caller sees no
        ''' per-row outcome.
        ''' </summary>
        <OperationContract()>
        Sub UpdateHolidayDesc(ByVal holidays As dsSDFCommon.aaAAAHolidaySdfDataTable)
        <OperationContract()>
        Function GetInternalSector() As dsSDFCommon.aaAAASectorInternalSdfDataTable
        <OperationContract()>
        Function GetSectorKLSE() As dsSDFCommon.aaAAASectorKLSESdfDataTable
    End Interface

End Namespace
