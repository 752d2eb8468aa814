' Stand-in for the application server's SDFCommonService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFCommon

Namespace Services

    Partial Public Class SDFCommonService
        Implements ISDFCommonService

        Public Sub AddCommonHoliday(ByVal CountryID As String, ByVal dt As Date, ByVal Description As String) Implements ISDFCommonService.AddCommonHoliday
            Insert("aaAAACommonHolidaySdf", "qCountryID", CountryID, "ComHolidayDate", dt, "ComHolidayDesc", Description)
        End Sub

        Public Sub AddPublicHoliday(ByVal CountryID As String, ByVal State As String, ByVal dt As Date, ByVal Description As String) Implements ISDFCommonService.AddPublicHoliday
            Insert("aaAAAHolidaySdf", "qCountryID", CountryID, "qStateID", State, "HolidayDate", dt, "HolidayDesc", Description)
        End Sub

        Public Sub AddSecurityHoliday(ByVal dtHolidays As DataTable, ByRef Result As Integer) Implements ISDFCommonService.AddSecurityHoliday
            Save(dtHolidays)
        End Sub

        Public Sub DeleteCommonHoliday(ByVal dt As Date) Implements ISDFCommonService.DeleteCommonHoliday
            Delete("aaAAACommonHolidaySdf", "ComHolidayDate", dt)
        End Sub

        Public Sub DeletePublicHoliday(ByVal CountryID As String, ByVal State As String, ByVal dt As Date) Implements ISDFCommonService.DeletePublicHoliday
            Delete("aaAAAHolidaySdf", "qCountryID", CountryID, "qStateID", State, "HolidayDate", dt)
        End Sub

        Public Function Get3YrsHoliday(ByVal CoCountryID As String, ByVal StateID As String, ByVal BoBizDate As Integer) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.Get3YrsHoliday
            Return Filtered(New dsSDFCommon.aaAAAHolidaySdfDataTable, "qCountryID", CoCountryID, "qStateID", StateID)
        End Function

        Public Function GetaaAAAExchangeSdfByExchangeCode(ByVal ExchangeCode As String) As dsSDFCommon.aaAAAExchangeSdfDataTable Implements ISDFCommonService.GetaaAAAExchangeSdfByExchangeCode
            Return Filtered(New dsSDFCommon.aaAAAExchangeSdfDataTable, "qExchgCode", ExchangeCode)
        End Function

        Public Function GetCommonHoliday(ByVal CountryID As String) As dsSDFCommon.aaAAACommonHolidaySdfDataTable Implements ISDFCommonService.GetCommonHoliday
            Return Filtered(New dsSDFCommon.aaAAACommonHolidaySdfDataTable, "qCountryID", CountryID)
        End Function

        Public Function GetCommonHolidayByHol(ByVal CountryCode As String, ByVal DayMonth As String) As dsSDFCommon.aaAAACommonHolidaySdfDataTable Implements ISDFCommonService.GetCommonHolidayByHol
            Return RowsWhere(New dsSDFCommon.aaAAACommonHolidaySdfDataTable, Function(r) r.Table.Columns.Contains("ComHolidayDate") AndAlso Not IsDBNull(r("ComHolidayDate")) AndAlso CDate(ToType(r("ComHolidayDate"), GetType(Date))).ToString("ddMM") = DayMonth)
        End Function

        Public Function GetCompanyByID(ByVal g_CurrentCompanyID As String) As dsSDFCommon.aaAAACompanySdfDataTable Implements ISDFCommonService.GetCompanyByID
            Return Filtered(New dsSDFCommon.aaAAACompanySdfDataTable, "qCompanyID", g_CurrentCompanyID)
        End Function

        Public Function GetCurrency() As dsSDFCommon.aaAAACurrencySdfDataTable Implements ISDFCommonService.GetCurrency
            Return Filtered(New dsSDFCommon.aaAAACurrencySdfDataTable)
        End Function

        Public Function GetHoliday(ByVal CountryID As String, ByVal State As String, ByVal NumYear As Decimal) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.GetHoliday
            Return FilteredBetween(New dsSDFCommon.aaAAAHolidaySdfDataTable, "HolidayDate", New Date(CInt(NumYear), 1, 1), New Date(CInt(NumYear), 12, 31), "qCountryID", CountryID, "qStateID", State)
        End Function

        Public Function GetHolidayByCountryHol(ByVal CountryCode As String, ByVal DateValue As Date) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.GetHolidayByCountryHol
            Return Filtered(New dsSDFCommon.aaAAAHolidaySdfDataTable, "qCountryID", CountryCode, "HolidayDate", DateValue)
        End Function

        Public Function GetHolidayByCountryIDBYStateBYDate(ByVal country As String, ByVal state As String, ByVal parsedDate As Date) As dsSDFCommon.aaAAAHolidaySdfDataTable Implements ISDFCommonService.GetHolidayByCountryIDBYStateBYDate
            Return Filtered(New dsSDFCommon.aaAAAHolidaySdfDataTable, "qCountryID", country, "qStateID", state, "HolidayDate", parsedDate)
        End Function

        Public Function GetLookUpDataDynamically(ByVal TableName As String, ByVal KeyColumn As String, ByVal DescColumn As String, ByVal Columns As String, ByVal Key As String, ByVal Condition As String, ByVal Top As String) As dsSDFCommon.pDynamicLookUpDataTable Implements ISDFCommonService.GetLookUpDataDynamically
            Return DynamicLookUp(New dsSDFCommon.pDynamicLookUpDataTable, TableName, KeyColumn, DescColumn, Key, Condition)
        End Function

        Public Function GetRSPDataByClientBankNo(ByVal PayRefNo As String) As dsSDFCommon.spGetRSPDataDataTable Implements ISDFCommonService.GetRSPDataByClientBankNo
            Return Filtered(New dsSDFCommon.spGetRSPDataDataTable, "PayRefNo", PayRefNo)
        End Function

        Public Function GetSectorDetailsbySectorList(ByVal SectorList As String) As dsSDFCommon.aaAAASectorKLSESdfDataTable Implements ISDFCommonService.GetSectorDetailsbySectorList
            ' The sectors named in the list ("FINANCE,UTILITIES").
            Dim codes As String() = If(SectorList, "").Split(","c).Select(Function(c) c.Trim().Trim("'"c)).ToArray()
            Return RowsWhere(New dsSDFCommon.aaAAASectorKLSESdfDataTable, Function(r) codes.Contains(If(Text(r("qKLSESector")), "").Trim(), StringComparer.OrdinalIgnoreCase))
        End Function

        Public Sub UpdateCompany(ByVal DTCompany As dsSDFCommon.aaAAACompanySdfDataTable) Implements ISDFCommonService.UpdateCompany
            Save(DTCompany)
        End Sub

        Public Sub UpdateHolidayDesc(ByVal holidays As dsSDFCommon.aaAAAHolidaySdfDataTable) Implements ISDFCommonService.UpdateHolidayDesc
            Save(holidays)
        End Sub

        Public Function GetInternalSector() As dsSDFCommon.aaAAASectorInternalSdfDataTable Implements ISDFCommonService.GetInternalSector
            Return Filtered(New dsSDFCommon.aaAAASectorInternalSdfDataTable)
        End Function

        Public Function GetSectorKLSE() As dsSDFCommon.aaAAASectorKLSESdfDataTable Implements ISDFCommonService.GetSectorKLSE
            Return Filtered(New dsSDFCommon.aaAAASectorKLSESdfDataTable)
        End Function

    End Class

End Namespace
