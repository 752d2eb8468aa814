' Stand-in for the SDFCommonService client of the RS_SDFCommon service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFCommon

    Partial Public Class SDFCommonServiceClient
        Inherits ClientBase(Of ISDFCommonService)
        Implements ISDFCommonService

        ''' <summary>
        ''' Binding and address are passed in, so no endpoint is read from configuration. The caller
        ''' owns the client. It opens on the first call and should be closed after use. Once it
        ''' enters the Faulted state, it must be aborted and replaced rather than reused.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Sub AddCommonHoliday(ByVal CountryID As String, ByVal dt As Date, ByVal Description As String) Implements ISDFCommonService.AddCommonHoliday
            ' Each member forwards its arguments unchanged to Channel, the proxy ClientBase builds
            ' for ISDFCommonService. Communication errors and errors returned by the service
            ' surface from these calls as CommunicationException or FaultException, with no
            ' handling here.
            Channel.AddCommonHoliday(CountryID, dt, Description)
        End Sub

        Public Sub AddPublicHoliday(ByVal CountryID As String, ByVal State As String, ByVal dt As Date, ByVal Description As String) Implements ISDFCommonService.AddPublicHoliday
            Channel.AddPublicHoliday(CountryID, State, dt, Description)
        End Sub

        Public Sub AddSecurityHoliday(ByVal dtHolidays As DataTable, ByRef Result As Integer) Implements ISDFCommonService.AddSecurityHoliday
            ' Result is ByRef at both levels, so the value the reply carries reaches the caller's
            ' own variable. Passing a local copy would lose it.
            Channel.AddSecurityHoliday(dtHolidays, Result)
        End Sub

        Public Sub DeleteCommonHoliday(ByVal dt As Date) Implements ISDFCommonService.DeleteCommonHoliday
            ' Only the date goes to the service; there is no country or state argument.
            Channel.DeleteCommonHoliday(dt)
        End Sub

        Public Sub DeletePublicHoliday(ByVal CountryID As String, ByVal State As String, ByVal dt As Date) Implements ISDFCommonService.DeletePublicHoliday
            Channel.DeletePublicHoliday(CountryID, State, dt)
        End Sub

        Public Function Get3YrsHoliday(ByVal CoCountryID As String, ByVal StateID As String, ByVal BoBizDate As Integer) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.Get3YrsHoliday
            ' Returns the same table type as GetHoliday and the other holiday lookups, so their
            ' results share one row type.
            Return Channel.Get3YrsHoliday(CoCountryID, StateID, BoBizDate)
        End Function

        Public Function GetaaAAAExchangeSdfByExchangeCode(ByVal ExchangeCode As String) As dsSDFCommon.aaAAAExchangeSdfDataTable Implements ISDFCommonService.GetaaAAAExchangeSdfByExchangeCode
            ' Each returned table is a new instance built from the reply message; adding it to an
            ' existing dataset is left to the caller.
            Return Channel.GetaaAAAExchangeSdfByExchangeCode(ExchangeCode)
        End Function

        Public Function GetCommonHoliday(ByVal CountryID As String) As dsSDFCommon.aaAAACommonHolidaySdfDataTable Implements ISDFCommonService.GetCommonHoliday
            Return Channel.GetCommonHoliday(CountryID)
        End Function

        Public Function GetCommonHolidayByHol(ByVal CountryCode As String, ByVal DayMonth As String) As dsSDFCommon.aaAAACommonHolidaySdfDataTable Implements ISDFCommonService.GetCommonHolidayByHol
            ' DayMonth is passed as a String; the client neither formats nor checks it.
            Return Channel.GetCommonHolidayByHol(CountryCode, DayMonth)
        End Function

        Public Function GetCompanyByID(ByVal g_CurrentCompanyID As String) As dsSDFCommon.aaAAACompanySdfDataTable Implements ISDFCommonService.GetCompanyByID
            Return Channel.GetCompanyByID(g_CurrentCompanyID)
        End Function

        Public Function GetCurrency() As dsSDFCommon.aaAAACurrencySdfDataTable Implements ISDFCommonService.GetCurrency
            ' Takes no filter argument; the rows returned are whatever the service sends for this
            ' call.
            Return Channel.GetCurrency()
        End Function

        Public Function GetHoliday(ByVal CountryID As String, ByVal State As String, ByVal NumYear As Decimal) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.GetHoliday
            Return Channel.GetHoliday(CountryID, State, NumYear)
        End Function

        Public Function GetHolidayByCountryHol(ByVal CountryCode As String, ByVal DateValue As Date) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.GetHolidayByCountryHol
            Return Channel.GetHolidayByCountryHol(CountryCode, DateValue)
        End Function

        Public Function GetHolidayByCountryIDBYStateBYDate(ByVal country As String, ByVal state As String, ByVal parsedDate As Date) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.GetHolidayByCountryIDBYStateBYDate
            Return Channel.GetHolidayByCountryIDBYStateBYDate(country, state, parsedDate)
        End Function

        Public Function GetLookUpDataDynamically(ByVal TableName As String, ByVal KeyColumn As String, ByVal DescColumn As String, ByVal Columns As String, ByVal Key As String, ByVal Condition As String, ByVal Top As String) As dsSDFCommon.pDynamicLookUpDataTable Implements ISDFCommonService.GetLookUpDataDynamically
            ' Seven positional strings, so swapping any two of them still compiles and changes the
            ' request.
            Return Channel.GetLookUpDataDynamically(TableName, KeyColumn, DescColumn, Columns, Key, Condition, Top)
        End Function

        Public Function GetRSPDataByClientBankNo(ByVal PayRefNo As String) As dsSDFCommon.spGetRSPDataDataTable Implements ISDFCommonService.GetRSPDataByClientBankNo
            Return Channel.GetRSPDataByClientBankNo(PayRefNo)
        End Function

        Public Function GetSectorDetailsbySectorList(ByVal SectorList As String) As dsSDFCommon.aaAAASectorKLSESdfDataTable Implements ISDFCommonService.GetSectorDetailsbySectorList
            ' SectorList goes as one string; the client does no splitting, joining or checking. It
            ' returns the same table type as GetSectorKLSE.
            Return Channel.GetSectorDetailsbySectorList(SectorList)
        End Function

        Public Sub UpdateCompany(ByVal DTCompany As dsSDFCommon.aaAAACompanySdfDataTable) Implements ISDFCommonService.UpdateCompany
            ' The whole table is serialized into the request, including each row's CompanyLogo
            ' byte array. A large logo enlarges the message, which may exceed the binding's
            ' MaxReceivedMessageSize on the receiving side.
            Channel.UpdateCompany(DTCompany)
        End Sub

        Public Sub UpdateHolidayDesc(ByVal holidays As dsSDFCommon.aaAAAHolidaySdfDataTable) Implements ISDFCommonService.UpdateHolidayDesc
            ' As with UpdateCompany, edits the service makes to these rows do not come back into
            ' the caller's table.
            Channel.UpdateHolidayDesc(holidays)
        End Sub

        Public Function GetInternalSector() As dsSDFCommon.aaAAASectorInternalSdfDataTable Implements ISDFCommonService.GetInternalSector
            ' Returns aaAAASectorInternalSdfDataTable, a different type from the table
            ' GetSectorKLSE returns.
            Return Channel.GetInternalSector()
        End Function

        Public Function GetSectorKLSE() As dsSDFCommon.aaAAASectorKLSESdfDataTable Implements ISDFCommonService.GetSectorKLSE
            ' Shares its return type with GetSectorDetailsbySectorList, so both give rows with the
            ' same columns.
            Return Channel.GetSectorKLSE()
        End Function

    End Class

End Namespace
