' Turns a stored report procedure setting into report data. Parameter definitions of the form
' "name,type", joined by "|", are split and turned into SqlParameters. The parameters are then
' filled from keywords (user, company, business and month-end dates) or from editor controls, and
' used either to build and run a SQL query or to call ExcelService.GetReportData. PrepareDT runs
' the steps in order: SplitParamAndType, ConvertParam, FillAutoParam, an optional prompt form,
' ReadAndFillParam, then GenSQL with ReportFilter. CreateControlByDataType builds the editors that
' ReadAndFillParam later finds by Name, and ReferralTable and ReferalDataTypeObj fill pickers with
' reference keywords and the control types handled here.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarReport
Imports FendarenServiceRef.RS_RadarReport.dsClReportWizard

Public Class RptStandardSetting
    ''' <summary>
    ''' Resolves a date keyword (case-insensitive) to a Date with no time part. Any keyword not
    ''' listed, including an empty one, falls back to the date part of UtilityService.g_dtSysNow.
    ''' </summary>
    Public Function GetDateDefaultVal(ByVal v_sDateStr As String) As Date
        Dim dtToday As Date = FendarenServices.UtilityService.g_dtSysNow.Date
        Select Case UCase(v_sDateStr)
            Case "CHKBIZDT"
                ' The two business-date keywords differ only in the second argument to
                ' GetBoBizDate: 0 for CHKBIZDT, -1 for the LASTBIZDT form.
                dtToday = FendarenServices.UtilityService.GetBoBizDate(0, 0).Date
            Case "CHKBIZDT(LASTBIZDT)"
                dtToday = FendarenServices.UtilityService.GetBoBizDate(0, -1).Date
            Case "CHKDFSTARTDT"
                ' CHKDFSTARTDT and CHKDFENDDT return fixed dates (1 Jan 1900 and 1 Jan 3000) that
                ' act as open range bounds.
                dtToday = #1/1/1900#
            Case "CHKDFENDDT"
                dtToday = #1/1/3000#
            Case "CHKMTHEND(THISBIZDT)"
                Dim dtRET As New DataTable
                ' Calls the database function through GetDynamicReportData, passing the current
                ' business date as "dd-MM-yyyy" followed by "|0". The first cell of the first row
                ' becomes the result.
                dtRET = FendarenServices.RadarReportService.GetDynamicReportData(2, "dbo.fn_GetMonthEndDate", Nothing, Nothing, Format(FendarenServices.UtilityService.GetBoBizDate(0, 0).Date, "dd-MM-yyyy") & "|0", Nothing, Nothing, Nothing)
                ' With no rows returned, Exit Select leaves dtToday at the system date instead of
                ' indexing an empty table.
                If dtRET.Rows.Count = 0 Then Exit Select
                dtToday = dtRET(0)(0)
            Case "CHKMTHEND(LASTMTH)"
                Dim dtRET As New DataTable
                ' Same call as the branch above but with "|-1". An empty result again keeps the
                ' system date.
                dtRET = FendarenServices.RadarReportService.GetDynamicReportData(2, "dbo.fn_GetMonthEndDate", Nothing, Nothing, Format(FendarenServices.UtilityService.GetBoBizDate(0, 0).Date, "dd-MM-yyyy") & "|-1", Nothing, Nothing, Nothing)
                If Not dtRET.Rows.Count = 0 Then
                    dtToday = dtRET(0)(0)
                End If
        End Select
        Return dtToday
    End Function

    ''' <summary>
    ''' Maps a setting keyword (case-insensitive) to its value as a String. Nothing means the
    ''' keyword is not an auto setting, and FillAutoParam and CreateControlByDataType rely on that
    ''' to fall back to the literal text.
    ''' </summary>
    Public Function GetRptAutoSetting(ByVal v_sSetting As String) As String
        Select Case UCase(v_sSetting)
            Case "GETUSERID"
                Return SecurityManager.CurrentUser.U_ID
            Case "GETCOMPANYNAME", "GETCOID", "GETCOMPANYID"
                ' GETCOMPANYNAME, GETCOID and GETCOMPANYID all return the same company ID.
                Return g_CurrentCompanyID
            Case "CHKBIZDT", "CHKBIZDT(LASTBIZDT)", "CHKMTHEND(THISBIZDT)", "CHKMTHEND(LASTMTH)", "CHKDFSTARTDT", "CHKDFENDDT"
                ' The Date from GetDateDefaultVal is converted implicitly to a String here, so
                ' callers later parse it back with CDate.
                Return GetDateDefaultVal(v_sSetting)
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills parameters whose names appear in v_ar, using the value at the same position in
    ''' v_arVal, and returns True if any parameter ends with a Nothing value. Parameters not named
    ''' in v_ar keep their current Value; a freshly created SqlParameter's Value is Nothing, so it
    ''' also counts as missing.
    ''' </summary>
    Public Function FillAutoParam(ByVal v_ar() As String, ByVal v_arVal() As String, ByRef ov_ar_Param() As SqlParameter) As Boolean
        Dim IdOne As Integer = 0
        Dim sVal As String = ""
        Dim bMiss As Boolean = False
        If Not IsNothing(ov_ar_Param) Then
            For i As Integer = 0 To ov_ar_Param.Length - 1
                ' Array.IndexOf matches the parameter name exactly, so v_ar entries must carry the
                ' same form of the name, with or without "@".
                IdOne = Array.IndexOf(v_ar, ov_ar_Param(i).ParameterName)
                If IdOne > -1 Then
                    sVal = GetRptAutoSetting(v_arVal(IdOne))
                    ' A keyword is resolved first. Otherwise non-empty text is used as the literal
                    ' value; for example "CHKBIZDT" becomes the business date, "100" stays "100",
                    ' and "" leaves sVal as Nothing.
                    If IsNothing(sVal) And Len(v_arVal(IdOne)) > 0 Then
                        sVal = v_arVal(IdOne)
                    End If
                    If Not IsNothing(sVal) Then
                        ' Converts the text to the parameter's SqlDbType. Text that cannot be
                        ' converted to the target type makes the conversion throw out of this
                        ' function.
                        Select Case ov_ar_Param(i).SqlDbType
                            Case SqlDbType.DateTime
                                ov_ar_Param(i).Value = CDate(sVal)
                            Case SqlDbType.Decimal
                                ov_ar_Param(i).Value = CDec(sVal)
                            Case SqlDbType.Float, SqlDbType.Money
                                ov_ar_Param(i).Value = CDbl(sVal)
                            Case SqlDbType.Int
                                ov_ar_Param(i).Value = CInt(sVal)
                            Case SqlDbType.Date
                                ov_ar_Param(i).Value = CDate(sVal)
                            Case Else
                                ov_ar_Param(i).Value = sVal
                        End Select
                    Else
                        ' A missing value is stored as Nothing, which sets bMiss below and lets
                        ' PrepareDT prompt for it.
                        ov_ar_Param(i).Value = Nothing
                    End If
                End If
                If IsNothing(ov_ar_Param(i).Value) And Not bMiss Then
                    bMiss = True
                End If
            Next
        End If
        Return bMiss
    End Function


    ''' <summary>
    ''' Used with Array.ConvertAll in PrepareDT to pass parameter values as strings. A parameter
    ''' whose SqlValue is Nothing maps to Nothing.
    ''' </summary>
    Public Function ConvertAllObj(ByVal v_sObjParam As SqlParameter) As String
        If (v_sObjParam.SqlValue Is Nothing) Then
            Return Nothing
        Else
            Return v_sObjParam.Value.ToString
        End If
    End Function


    ''' <summary>
    ''' Gives every parameter a final typed value. A value already set wins, otherwise the EditValue
    ''' of the control whose Name equals the parameter name without "@". Empty values default to 0,
    ''' 1 Jan 1900 or "" by type, and each value is copied to the matching report parameter when a
    ''' report is given.
    ''' </summary>
    Public Sub ReadAndFillParam(ByRef r_arParam() As SqlParameter, Optional ByVal v_arObj() As Object = Nothing,
                                Optional ByRef or_Report As XtraReport1 = Nothing)
        Dim v_objParam As Object = Nothing
        For i As Integer = 0 To r_arParam.Length - 1
            v_objParam = GetObjByName(v_arObj, Replace(r_arParam(i).ParameterName, "@", ""))
            Dim v_sValue As String
            If IsNothing(r_arParam(i).Value) Then
                If IsNothing(v_objParam) Then
                    v_sValue = Nothing
                Else
                    v_sValue = v_objParam.editValue
                End If
            Else
                ' An existing Value takes priority over the control, so values set by
                ' FillAutoParam are not overwritten by editors.
                v_sValue = r_arParam(i).Value
            End If

            Select Case r_arParam(i).SqlDbType
                Case SqlDbType.Int, SqlDbType.Bit
                    r_arParam(i).Value = CInt(IIf(IsNothing(v_sValue), 0, v_sValue))
                Case SqlDbType.BigInt
                    r_arParam(i).Value = CLng(IIf(IsNothing(v_sValue), 0, v_sValue))
                Case SqlDbType.Money
                    r_arParam(i).Value = CDbl(IIf(IsNothing(v_sValue), 0, v_sValue))
                Case SqlDbType.Decimal, SqlDbType.Float
                    r_arParam(i).Value = CDec(IIf(IsNothing(v_sValue), 0, v_sValue))
                Case SqlDbType.Date, SqlDbType.DateTime, SqlDbType.DateTime2, SqlDbType.SmallDateTime
                    ' Date types are reduced to the date part; for example an input of 5 Mar 2024
                    ' 14:30 is stored as 5 Mar 2024 00:00.
                    r_arParam(i).Value = CDate(IIf(IsNothing(v_sValue), "1-Jan-1900", v_sValue)).Date
                Case Else
                    r_arParam(i).Value = CStr(IIf(IsNothing(v_sValue), "", v_sValue))
            End Select
            If Not IsNothing(or_Report) Then
                ' The report parameter is looked up by the control's Name. When no control matched
                ' or the report has no such parameter, the exception is swallowed so the remaining
                ' parameters are still filled.
                Try
                    or_Report.Parameters.Item(v_objParam.Name).Value = r_arParam(i).Value
                Catch ex As Exception
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills v_Obj, through SetCMB, with reference keywords and localized descriptions. The list
    ''' includes the keywords GetRptAutoSetting resolves (GETCOID, GETUSERID, and the CHKBIZDT,
    ''' CHKMTHEND, CHKDFSTARTDT and CHKDFENDDT forms) alongside other codes.
    ''' </summary>
    Public Sub ReferralTable(ByVal v_Obj As Object)
        Dim dtRef As New DataTable With {.TableName = "DT"}
        ' The first column holds the keyword and the second its description, in the order rows are
        ' added below.
        QuickDTColumn(dtRef, MYLanguage.Col_Reference & "|" & MYLanguage.Col_Description)
        With dtRef
            .Rows.Add("GETCOID", MYLanguage.Str_ReturnCompanyID)
            .Rows.Add("GETUSERID", MYLanguage.Str_ReturnUserID)
            .Rows.Add("FUNDSDF", MYLanguage.Col_Fund)
            .Rows.Add("BROKERSDF", MYLanguage.Col_Brokers)
            .Rows.Add("EQTBROKERSDF", MYLanguage.Str_StockBrokers)
            .Rows.Add("COUNTERPARTYSDF", MYLanguage.Str_CounterParty)
            .Rows.Add("CUSTODIANSDF", MYLanguage.Col_CustodianCode)
            .Rows.Add("CURRENCYSDF", MYLanguage.Stt_Currency)
            .Rows.Add("TRANCODESDF", MYLanguage.Col_TransactionCode)
            .Rows.Add("EXCHANGESDF", MYLanguage.Stt_Exchange)
            .Rows.Add("ACCOUNTTYPESDF", MYLanguage.Stt_AccountType)
            .Rows.Add("ASSETCLASSSDF", MYLanguage.Stt_AssetClass)
            .Rows.Add("COUNTRYSDF", MYLanguage.Stt_Country)
            .Rows.Add("CDSSDF", MYLanguage.Str_CDSListing)
            .Rows.Add("CDSBROKERSDF", MYLanguage.Hdr_CDSBroker)
            .Rows.Add("STOCKCYCLE", MYLanguage.Stt_StockCycle)
            .Rows.Add("FUNDCYCLE", MYLanguage.Str_FundCycle)
            .Rows.Add("STOCKSDF", MYLanguage.Str_SecurityListing)
            .Rows.Add("DERTYPESDF", MYLanguage.Str_DerivativeType)
            .Rows.Add("ISSUERSDF", MYLanguage.Str_StockIssuerListing)
            .Rows.Add("SETTCODESDF", MYLanguage.Str_SettlementCode)
            .Rows.Add("SG1", MYLanguage.Str_StockGroup1)
            .Rows.Add("KLSESECTOR", MYLanguage.Stt_KLSESector)
            .Rows.Add("BNDSECURITYPDF", MYLanguage.Str_BondSecurity)
            .Rows.Add("EQTSECURITYPDF", MYLanguage.Str_EquitySecurity)
            .Rows.Add("CSHSECURITYPDF", MYLanguage.Str_CashSecurity)
            .Rows.Add("DERSECURITYPDF", MYLanguage.Str_DerivativeSecurity)
            .Rows.Add("GLCHARTSDF", MYLanguage.Str_GeneralAccountChart)
            .Rows.Add("CASHFLAG", MYLanguage.Str_CashFlag)
            .Rows.Add("FUNDCATEGORY", MYLanguage.Str_FundCategory)
            .Rows.Add("FINGROUPINGSDF", MYLanguage.Str_FinancialGrouping)
            .Rows.Add("INTERNALSECTOR", MYLanguage.Stt_InternalSector)
            .Rows.Add("INVESTMENTTYPE", MYLanguage.Str_InvestmentType)
            .Rows.Add("BNDRATING", MYLanguage.Str_BondRating)
            .Rows.Add("BNDTYPE", MYLanguage.Str_BondType)
            .Rows.Add("BNDCUSTODIAN", MYLanguage.Str_BondCustodian)
            .Rows.Add("BNDTRUSTEE", MYLanguage.Str_BondTrustee)
            .Rows.Add("LIMITTYPESDF", MYLanguage.Col_LimitType)
            .Rows.Add("LIMITTYPESDF_GROUP", MYLanguage.Str_LimitTypeGroup)
            .Rows.Add("LIMITATTRIBUTESDF", MYLanguage.Str_LimitAttribute)
            .Rows.Add("PRODUCTTYPESDF", MYLanguage.Col_ProductType)
            .Rows.Add("CSHTYPESDF", MYLanguage.Stt_CashType)
            .Rows.Add("CSHCPPDF", MYLanguage.Str_CashSecurity)
            .Rows.Add("BOARD", MYLanguage.Str_Board)
            .Rows.Add("EQTTYPEPDF", MYLanguage.Str_EquityType)
            .Rows.Add("CPGROUPSDF", MYLanguage.Str_CounterPartyGroup)
            .Rows.Add("CPTYPESDF", MYLanguage.Str_CounterPartyType)
            .Rows.Add("FINANCIALINSTITUTIONSDF", MYLanguage.Stt_FinancialInstitution)
            .Rows.Add("STATESDF", MYLanguage.Str_States)
            .Rows.Add("CITYSDF", MYLanguage.Str_Cities)
            .Rows.Add("REPORTATTRIBUTETYPESDF", MYLanguage.Str_ReportAttributeType)
            .Rows.Add("CURSTOCKSDF", MYLanguage.Str_CurrencySecurity)
            .Rows.Add("CAPSTOCKSDF", MYLanguage.Str_CapitalSecurity)
            .Rows.Add("PAYMENTENTITYSDF", MYLanguage.Str_LUCPaymentEntity)
            .Rows.Add("MANAGERSDF", MYLanguage.Col_Manager)
            .Rows.Add("FUNDTYPESDF", MYLanguage.Str_FundType)
            .Rows.Add("INDEXSDF", MYLanguage.Str_Indexes)
            .Rows.Add("CSHCOUNTERPARTYGROUP", MYLanguage.Str_CashCounterPartyGroup)
            .Rows.Add("FUNDGRPSDF", MYLanguage.Str_FundGroup)
            .Rows.Add("GLCHARTSDFNOBLOCK", MYLanguage.Str_UnblockedGLAccount)
            .Rows.Add("LIMITCLASS", MYLanguage.Str_LimitClass)
            ' These six date keywords must match the Case labels in GetRptAutoSetting exactly, or
            ' a selected keyword would resolve to Nothing.
            .Rows.Add("CHKBIZDT", MYLanguage.Str_ReturnCurrentBizDate)
            .Rows.Add("CHKBIZDT(LASTBIZDT)", MYLanguage.Str_ReturnLastBusinessDate)
            .Rows.Add("CHKMTHEND(THISBIZDT)", MYLanguage.Str_ReturnCurrentMonthEnd)
            .Rows.Add("CHKMTHEND(LASTMTH)", MYLanguage.Str_ReturnLastMonthEnd)
            .Rows.Add("CHKDFSTARTDT", MYLanguage.Str_ReturnDefaultStart)
            .Rows.Add("CHKDFENDDT", MYLanguage.Str_ReturnDefaultEnd)
            .Rows.Add("PMTRECTYPESDF", MYLanguage.Str_PaymentRecType)
            .Rows.Add("SBLCOUNTERPARTYSDF", MYLanguage.Str_SBLCounterParty)
            .Rows.Add("LIMIT_FUNDGRPSDF", MYLanguage.Str_LimitFundGroup)
            .Rows.Add("AGENTSDF", MYLanguage.Col_Agent)
            .Rows.Add("PROCESSGRPID", MYLanguage.Str_ProcessGroupID)
            .Rows.Add("BRANCH", MYLanguage.Str_Branch)
            .Rows.Add("BRANCHCODE", MYLanguage.Str_Branch)
            .Rows.Add("UTFCOUNTERPARTY", MYLanguage.Str_CounterPartyUTF)
            .Rows.Add("AMLAPRINCIPALSDF", MYLanguage.Col_ClientCode)
            .Rows.Add("COMPANYSDF", MYLanguage.Str_Company)
            .Rows.Add("EXPENSESTYPE", MYLanguage.Stt_ExpenseType)
        End With
        SetCMB(v_Obj, dtRef, "Reference|Description", MYLanguage.Col_Reference & "|" & MYLanguage.Col_Description, "10|10", 0, 0)
    End Sub

    ''' <summary>
    ''' Fills v_Obj with the four control type codes that CreateControlByDataType and ConvertParam
    ''' handle specially. Any other type is treated as a text box.
    ''' </summary>
    Friend Sub ReferalDataTypeObj(ByVal v_Obj As Object)
        Dim dtRef As New DataTable With {.TableName = "DT"}
        Dim sTemp As String = MYLanguage.Col_Type & "|" & MYLanguage.Col_Description
        QuickDTColumn(dtRef, sTemp)
        With dtRef
            .Rows.Add("TEXTBOXNUM", MYLanguage.Str_Number)
            .Rows.Add("TEXTBOX", MYLanguage.Str_TextBox)
            .Rows.Add("DATEPICKER", MYLanguage.Str_Date)
            .Rows.Add("COMBOBOX", MYLanguage.Str_ComboBox)
        End With

        SetCMB(v_Obj, dtRef, sTemp, sTemp, "10|10", 0, 0)
    End Sub


    ''' <summary>
    ''' Builds one editor per entry of v_arType. The other three arrays are read at the same index,
    ''' so they must be at least as long. A value from GetRptAutoSetting for the sub-search keyword
    ''' takes precedence over the stored default in date and text editors.
    ''' </summary>
    Friend Function CreateControlByDataType(ByVal v_arParam() As String,
                                           ByVal v_arType() As String,
                                           ByVal v_arSubSearch() As String, ByVal v_arDefVal() As String) As Object()
        CreateControlByDataType = Nothing
        If v_arType.Length > 0 Then
            Dim sParam As String
            Dim sType As String
            Dim sSubSearch As String
            Dim sDefVal As String
            Dim objEdit(v_arType.Length - 1) As Object
            Dim oSubSearch As New ClsFendarenLookUp
            For i As Integer = 0 To v_arType.Length - 1
                sParam = v_arParam(i)
                sSubSearch = v_arSubSearch(i)
                sType = v_arType(i)
                sDefVal = v_arDefVal(i)
                Dim sTemp = GetRptAutoSetting(sSubSearch)
                Select Case UCase(sType)
                    Case "DATEPICKER"
                        ' Date editors use the resolved keyword first, then the default text, and
                        ' finally 1 Jan 3000 when both are empty.
                        If IsNothing(sTemp) AndAlso sDefVal = "" Then
                            sDefVal = "1-Jan-3000"
                        ElseIf Not IsNothing(sTemp) Then
                            sDefVal = sTemp
                        End If
                        objEdit(i) = New DateEdit With {.Name = sParam, .EditValue = CDate(sDefVal)}
                    Case "COMBOBOX"
                        objEdit(i) = New ComboBoxEdit
                        ' Combo items come from the default text split on "~"; for example
                        ' "Yes~No" gives the items Yes and No with Yes selected.
                        Dim ar As String() = sDefVal.Split("~")
                        For j As Integer = 0 To ar.Length - 1
                            DirectCast(objEdit(i), DevExpress.XtraEditors.ComboBoxEdit).Properties.Items.Add(ar(j))
                        Next
                        objEdit(i).SelectedIndex = 0
                        DirectCast(objEdit(i), DevExpress.XtraEditors.ComboBoxEdit).Name = sParam
                    ' The numeric editor receives the default text unconverted.
                    Case "TEXTBOXNUM"
                        objEdit(i) = New CalcEdit With {.Name = sParam, .EditValue = sDefVal}
                    Case Else
                        If Not IsNothing(sTemp) Then

                            objEdit(i) = New TextEdit With {.Name = sParam, .EditValue = sTemp}
                        Else

                            ' A non-empty keyword that GetRptAutoSetting does not resolve produces
                            ' a lookup editor with an extra "..." button, registered with the
                            ' single ClsFendarenLookUp instance shared by this call.
                            If Not (sSubSearch = "") Then
                                objEdit(i) = New FendarenLookUpEdit With {.Name = sParam}
                                With DirectCast(objEdit(i), FendarenLookUpEdit)
                                    .SetMyValue(sDefVal)
                                    .Tag = sSubSearch
                                    .Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close) With {.Caption = "..."})
                                End With
                                oSubSearch.owner = oSubSearch
                                oSubSearch.Init(New FendarenLookUpEdit() {DirectCast(objEdit(i), FendarenLookUpEdit)})
                            Else
                                objEdit(i) = New TextEdit With {.Name = sParam, .EditValue = sDefVal}
                            End If
                        End If
                End Select
                ' Every editor keeps its sub-search keyword in Tag, whichever kind of editor was
                ' created.
                objEdit(i).Tag = sSubSearch
            Next
            Return objEdit
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates one SqlParameter per name. The DbType is DateTime for DATEPICKER, Int16 for
    ''' TEXTBOXNUM, and a 100-character String for anything else.
    ''' </summary>
    Friend Function ConvertParam(ByVal v_arObjParam() As String, ByVal v_arType() As String) As System.Data.SqlClient.SqlParameter()
        Dim arResult() As SqlParameter = New SqlParameter(0) {}
        For i As Integer = 0 To v_arObjParam.Length - 1
            ' The array grows by one slot per iteration, so after n names it holds exactly n
            ' parameters.
            ReDim Preserve arResult(i)
            arResult(i) = New SqlParameter
            With arResult(i)
                .ParameterName = v_arObjParam(i)
                Select Case v_arType(i)
                    Case "DATEPICKER"
                        .DbType = DbType.DateTime
                    Case "TEXTBOXNUM"
                        .DbType = DbType.Int16
                    Case Else
                        .DbType = DbType.String
                        .Size = 100
                End Select
            End With
        Next
        Return arResult
    End Function

    Friend Sub SplitParamAndType(ByRef r_arParam() As String, ByRef r_arType() As String)
        Dim sType As String
        Dim sParam As String
        For i As Integer = 0 To r_arParam.Length - 1
            sType = "TEXTBOX"
            Dim ar As String() = Split(r_arParam(i), ",")
            sParam = ar(0)
            If ar.Length > 1 Then
                sType = ar(1)
            End If
            r_arParam(i) = sParam
            r_arType(i) = sType
        Next
    End Sub


    ''' <summary>
    ''' Produces the report's data in r_DT from the first row of v_DT_Proc, following the order
    ''' described at the top of this class. Type "P" goes through ExcelService; types U, V and F
    ''' build and run SQL. If the user cancels the parameter prompt, the sub returns without loading
    ''' data.
    ''' </summary>
    Friend Sub PrepareDT(ByVal v_DT_Proc As dsClReportWizard.aaAAARptUserRptProcSettingDataTable,
                         ByVal v_DT_Template As dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable,
                         ByRef r_DT As DataTable,
                         Optional ByVal ov_Report As XtraReport1 = Nothing,
                         Optional ByVal ov_arFillObj() As Object = Nothing,
                         Optional ByVal ov_bAskToFillParam As Boolean = False,
                         Optional ByVal ov_bLoadSelected As Boolean = False,
                         Optional ByVal ov_iRecNo As Integer = -1)
        Dim arParam() As String = Split(v_DT_Proc(0).Param, "|")
        Dim arType(arParam.Length - 1) As String
        ' AutoValue is split on "|" just like Param, so each value lines up by position with the
        ' parameter at the same index.
        Dim arVal() As String = Split(v_DT_Proc(0).AutoValue, "|")
        SplitParamAndType(arParam, arType)

        Dim arSQLParam() As SqlParameter = ConvertParam(arParam, arType)
        Dim bAllowSub As Boolean = False
        If v_DT_Proc(0).Type = "P" Then
            ' For type "P", the parameter list comes from ExcelService instead of ConvertParam.
            ' FillAutoParam still matches these parameters by name against the names from the
            ' Param column.
            arSQLParam = FendarenServices.ExcelService.GetParamList(v_DT_Proc(0).vaExternalLink)
        End If
        If Not IsNothing(ov_Report) Then
            r_DT.TableName = ov_Report.Name
        End If
        ' The flag is True when some parameter is still without a value, which decides whether to
        ' prompt or to create report parameters.
        bAllowSub = FillAutoParam(arParam, arVal, arSQLParam)
        If ov_bAskToFillParam AndAlso bAllowSub Then
            Dim frm As New FormRRAutoParam
            Dim bFlag As Boolean = True
            ' GetParamUserReport receives bFlag by reference. The dialog opens only if the flag is
            ' still True afterwards.
            frm.GetParamUserReport(v_DT_Template(0).vaRptName, bFlag)
            If bFlag Then
                If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' The form's controls replace ov_arFillObj, so ReadAndFillParam reads the
                    ' values the user entered.
                    ov_arFillObj = frm.GetParamObj
                Else
                    Return
                End If
            End If
        ElseIf bAllowSub AndAlso Not IsNothing(ov_Report) Then
            ' Without a prompt, the still-missing parameters are created on the report instead.
            ov_Report.CreateDSParamInReport(arSQLParam)
        End If
        ReadAndFillParam(arSQLParam, ov_arFillObj, ov_Report)
        Select Case UCase(v_DT_Proc(0).Type)
            Case "U", "V", "F"
                Dim sQuery As String = GenSQL(v_DT_Proc, v_DT_Template, ov_Report, arSQLParam, ov_bLoadSelected, ov_iRecNo, ov_arFillObj)
                r_DT = FendarenServices.UtilityService.GetDynamicData(sQuery)
            Case "P"
                r_DT.TableName = "MyTable"
                If v_DT_Template.Rows.Count > 0 Then
                    r_DT.TableName = v_DT_Template(0).vaRptName
                End If
                ' The table is named after the template's report name when a template row exists,
                ' otherwise "MyTable". Parameter values are passed as strings through
                ' ConvertAllObj.
                FendarenServices.ExcelService.GetReportData(v_DT_Proc(0).vaExternalLink, r_DT.TableName, r_DT, Array.ConvertAll(Of SqlParameter, String)(arSQLParam, AddressOf ConvertAllObj))
        End Select
    End Sub

    ''' <summary>
    ''' Builds the final query text from the stored SQL by replacing each parameter name with its
    ''' quoted value, wrapping the result as a derived table, optionally limiting rows or columns,
    ''' and adding the report's filter. ov_arSQLParam is cloned directly, so it has to be passed.
    ''' </summary>
    Friend Function GenSQL(ByVal v_DT_Proc As dsClReportWizard.aaAAARptUserRptProcSettingDataTable,
                           ByVal v_DT_Template As dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable,
                           Optional ByVal ov_Report As DevExpress.XtraReports.UI.XtraReport = Nothing,
                           Optional ByVal ov_arSQLParam() As SqlParameter = Nothing,
                           Optional ByVal ov_bLoadSelected As Boolean = False,
                           Optional ByVal ov_iRecNo As Integer = 0,
                           Optional ByVal ov_arFillObj() As Object = Nothing) As String
        Dim sSql As String = v_DT_Proc(0).vaExternalLink
        Dim sName As String = ""
        Dim arOrder() As SqlParameter = CType(ov_arSQLParam.Clone(), SqlParameter())
        ' Names are sorted longest first so that a short name cannot replace part of a longer one.
        ' For example, with @Fund and @FundGrp, replacing @Fund first would turn @FundGrp into
        ' 'x'Grp.
        Array.Sort(arOrder, Function(a As SqlParameter, b As SqlParameter) b.ParameterName.Length.CompareTo(a.ParameterName.Length))
        For i As Integer = 0 To arOrder.Length - 1
            sName = arOrder(i).ParameterName
            ' Values are inlined as string literals with embedded quotes doubled: A'B becomes
            ' 'A''B', and Nothing becomes ''.
            sSql = sSql.Replace(sName, "'" & Replace("" & arOrder(i).Value, "'", "''") & "'")
        Next

        If ov_bLoadSelected Then
            Dim sSel As String = "*"
            ' The template's display columns, separated by "|", become the select list; for
            ' example "Code|Name" with ov_iRecNo 10 gives "Select Top (10) Code,Name From (...) As
            ' TempTable".
            Dim ar() As String = Split(v_DT_Template(0).nvDisplay, "|")
            If ar.Length > 0 Then
                sSel = Join(ar, ",")
            End If
            ' Any value from 0 up adds TOP. TOP (0) returns the column structure without rows, and
            ' -1 means no limit.
            If ov_iRecNo > -1 Then
                sSel = "Top (" & ov_iRecNo & ") " & sSel
            End If
            sSql = "Select " & sSel & " From (" & sSql & ") As TempTable "
        ElseIf ov_iRecNo > -1 Then
            ' Only the first whole-word SELECT, in any case, gets TOP; for example "select a from
            ' t" with 5 becomes "Select Top(5) a from t".
            sSql = New System.Text.RegularExpressions.Regex("\bSelect\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase).Replace(sSql, "Select Top(" & ov_iRecNo & ")", 1)
            sSql = "Select * From (" & sSql & ") As TempTable "
        Else
            sSql = "Select * From (" & sSql & ") As TempTable "
        End If
        ' The always-true condition lets ReportFilter append its text starting with " And ".
        sSql = sSql & " Where 0=0 "
        ' The report filter is skipped when ov_iRecNo is 0, since only the columns are wanted
        ' then.
        If Not IsNothing(ov_Report) AndAlso ov_iRecNo <> 0 Then
            ReportFilter(sSql, ov_Report, ov_arFillObj)
        End If
        Return sSql
    End Function

    ''' <summary>
    ''' Converts the report's FilterString into SQL and appends it to r_sSQL. Text before the first
    ''' "[" is dropped, and each "?Name" placeholder is replaced with the quoted value of the report
    ''' parameter of that name.
    ''' </summary>
    Friend Sub ReportFilter(ByRef r_sSQL As String, Optional ByVal v_Report As DevExpress.XtraReports.UI.XtraReport = Nothing,
                            Optional ByVal v_arObj() As Object = Nothing)
        Dim sTemp As String
        Dim iCount As Integer = 0
        Dim sNewFilter As String = ""
        Dim arFilter() As String = Split(v_Report.FilterString, "[")
        For iLoop As Integer = 1 To arFilter.Length - 1
            sTemp = "[" & arFilter(iLoop)
            ' Rewrites a Between call for SQL: "[Amt] Between(?Lo, ?Hi)" becomes "[Amt] Between
            ' ?Lo AND  ?Hi". Every ")" and "," in that piece is affected.
            If sTemp.Contains("Between(") Then
                sTemp = sTemp.Replace("Between(", "Between ")
                sTemp = sTemp.Replace(")", "")
                sTemp = Join(Split(sTemp, ","), " AND ")
            End If
            sNewFilter = sNewFilter & sTemp
        Next
        For Each objValueParam As DevExpress.XtraReports.Parameters.Parameter In v_Report.Parameters
            ' Values are taken from v_arObj by position, so its order must follow the report's
            ' Parameters collection and it must have at least as many entries.
            If Not IsNothing(v_arObj) Then objValueParam.Value = v_arObj(iCount).EditValue
            iCount += 1
            sNewFilter = sNewFilter.Replace("?" & objValueParam.Name, "'" & Replace("" & objValueParam.Value, "'", "''") & "' ")
        Next
        If Len(sNewFilter) > 0 Then
            sNewFilter = " And " & sNewFilter
        End If
        r_sSQL = r_sSQL & sNewFilter
    End Sub

    ''' <summary>
    ''' Returns the first object whose late-bound Name equals v_sName, or Nothing when the array is
    ''' Nothing or has no match.
    ''' </summary>
    Friend Function GetObjByName(ByVal v_ar() As Object, ByVal v_sName As String) As Object
        If Not IsNothing(v_ar) Then
            For Each o As Object In v_ar
                If o.Name = v_sName Then
                    Return o
                End If
            Next
        End If
        Return Nothing
    End Function
End Class
