' Counts the records waiting to be processed for one transaction family. In external mode it
' counts filled cells on an Excel worksheet, using the shared xlApp instance. In internal mode it
' asks the utility service for lookup rows and returns how many came back. Every internal query
' limits funds to g_CurrentCompanyID, matches C.UTFlag against sUTFlag and compares a cycle
' expression with the CmbCycle index. That form state must be set before the call.
Imports Microsoft.Office.Interop
Imports DevExpress.XtraNavBar
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenCommonLib.ModAppCommon
Imports FendarenServiceRef.RS_UtilityService.dsAAATransactionSdf

Partial Public Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' v_sType picks the family and v_sProcessType picks the source, both compared
    ''' case-insensitively. Any combination without a branch, such as LNK with EXTERNAL or an
    ''' unknown type, returns 0. v_ObjSheet and v_StartRow are read only by the worksheet branches.
    ''' </summary>
    Private Function GetMaxRecord(ByVal v_sProcessType As String, ByVal v_sType As String, Optional ByVal v_ObjSheet As Excel.Worksheet = Nothing, Optional ByVal v_StartRow As Integer = 0) As Integer
        Try
            Dim iMaxRow As Integer = 0
            Dim GLDT As GeneralLookUpDataTable = New GeneralLookUpDataTable
            ' The selected index is used directly as the cycle number. Most branches collapse
            ' their cycle expression to 0 or 1 and test equality, so index 0 and index 1 each
            ' select a disjoint set of rows.
            Dim iCycle As Integer = CmbCycle.SelectedIndex
            v_sProcessType = UCase(v_sProcessType)
            Select Case UCase(v_sType)
                Case "EQT"
                    If v_sProcessType = "EXTERNAL" Then
                        If Not IsNothing(v_ObjSheet) Then
                            ' CountA counts non-empty cells in column A from the start row down to
                            ' row 1000, so rows below 1000 are ignored. For example, a start row
                            ' of 5 with data in rows 5 to 12 gives 8.
                            iMaxRow = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A" & v_StartRow & ":A1000"))
                        End If
                    End If
                    If v_sProcessType = "INTERNAL" Then
                        ' The column list mirrors the pipe-separated select list, but GLDT is
                        ' replaced by the table the service returns on the next line.
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "qOrderID|qTrnCode")
                        ' For equities, upload status must be BF, F, X or OK, the allocated
                        ' quantity must be nonzero and the row must be active. The CASE gives 1
                        ' when fund cycle plus stock cycle is above 0. For example, FundCycle 0
                        ' and StockCycle 2 give 1, so such rows count only at index 1.
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("A.qOrderID|A.qTrnCode", "FoEqtPositionTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " (A.Uploaded='BF' Or A.Uploaded='F' Or A.Uploaded = 'X' Or A.Uploaded='OK') And A.AlloQty<>0 And A.InActive=0 And Case When C.FundCycle + B.StockCycle > 0 Then 1 Else 0 End =" & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                    End If
                Case "BND"
                    If v_sProcessType = "EXTERNAL" Then
                        If Not IsNothing(v_ObjSheet) Then
                            iMaxRow = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A" & v_StartRow & ":A1000"))
                        End If
                    End If
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "qBndTrnID|qTrnCode")
                        ' For bonds, the status set adds AA and drops OK, rows need a nonzero
                        ' FaceValue, and there is no InActive test.
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("A.qBndTrnID|A.qTrnCode", "FoBndPositionTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'AA' Or A.Uploaded = 'BF' Or A.Uploaded = 'X') And FaceValue<>0 And Case When C.FundCycle + B.StockCycle > 0 Then 1 Else 0 End =" & iCycle & " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                    End If
                Case "CSH"
                    If v_sProcessType = "EXTERNAL" Then
                        If Not IsNothing(v_ObjSheet) Then
                            iMaxRow = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A" & v_StartRow & ":A1000"))
                        End If
                    End If
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "A.qCshTrnID|A.qTrnCode")
                        ' For cash, the manager's InternalExternal flag picks the cycle: 0 means
                        ' the stock's cycle, anything else means the fund's. Because of the outer
                        ' join, a fund with no manager row falls to the Else branch. The raw cycle
                        ' value is compared with the index without collapsing it to 0 or 1.
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCshTrnID|qTrnCode", "FoCshPositionTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode Left Outer Join aaAAAMngSdf M On C.qManagerCode = M.qManagerCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'X') And Case When M.InternalExternal = 0 Then B.StockCycle Else C.FundCycle End =" & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                        ' The position count is kept before the table is cleared, because the
                        ' proposal query below reuses GLDT.
                        GLDT.Clear()
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCshTrnID|qTrnCode", "FoCshProposeTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode Left Outer Join aaAAAMngSdf M On C.qManagerCode = M.qManagerCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'X') And Case When M.InternalExternal = 0 Then B.StockCycle Else C.FundCycle End =" & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "'")
                        ' The cash total is position rows plus proposal rows under the same
                        ' filter.
                        iMaxRow += GLDT.Rows.Count
                    End If
                Case "LNK"
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "A.qLnkTrnID|A.qTrnCode")
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qLnkTrnID|qTrnCode", "FoLnkPositionTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'X') " & _
                                  " And Case When C.FundCycle + B.StockCycle > 0 Then 1 Else 0 End =" & iCycle & " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                    End If
                Case "FRX"
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "A.qCurTrnID|A.qTrnCode")
                        ' FRX and FWD read the same order table and differ only in the
                        ' qProductType filter.
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCurTrnID|qTrnCode", "FoCurOrderTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'X') And A.qProductType='FRX' And Case When C.FundCycle + B.StockCycle > 0 Then 1 Else 0 End =" & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                    End If
                Case "FWD"
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "A.qCurTrnID|A.qTrnCode")
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCurTrnID|qTrnCode", "FoCurOrderTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'X') And A.qProductType='FWD' And Case When C.FundCycle + B.StockCycle > 0 Then 1 Else 0 End =" & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                    End If
                Case "UTF"
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "A.qUTFTrnID|A.qTrnCode")
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qUTFTrnID|qTrnCode", "FoUTFPositionTrn A Inner Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " (A.Uploaded='F' Or A.Uploaded = 'X') And Case When C.FundCycle + B.StockCycle > 0 Then 1 Else 0 End =" & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "'")
                        iMaxRow = GLDT.Rows.Count
                    End If
                Case "AAA"
                    If v_sProcessType = "INTERNAL" Then
                        GLDT = ModClientUtility.QuickDTColumn(GLDT, "A.qTempTrnID|A.qTrnCode")
                        ' The left join keeps rows whose stock has no security record. For those
                        ' rows, a missing StockCycle becomes 0 when the settlement currency equals
                        ' the global currency, and 1 otherwise. Because the test is <=, index 1
                        ' counts both cycle 0 and cycle 1 rows. Cash-in-out files are excluded
                        ' here and counted separately below.
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qTempTrnID|qTrnCode", "FoAAATransactionTrn A Left Outer Join aaAAASecuritySDF B On A.qStockCode =B.qStockCode Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " A.UploadFlag IN ('F','X','FF') And Case When C.FundCycle + ISNULL(B.StockCycle,Case When A.SettCurrency = '" & FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency() & "' Then 0 Else 1 End) > 0 Then 1 Else 0 End <= " & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "' And FileCategory <> 'XenosCashInOut'")
                        iMaxRow = GLDT.Rows.Count
                        ' The first AAA count is already stored in iMaxRow, so clearing GLDT loses
                        ' nothing before the cash-in-out query.
                        GLDT.Clear()
                        ' A currency mismatch between fund and settlement counts as cycle 1. Only
                        ' rows with an accounting date on or before the business date are counted.
                        ' MMM uses the invariant culture's month names.
                        GLDT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qTempTrnID|qTrnCode", "FoAAATransactionTrn A Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') C On A.qFundCode=C.qFundCode", Nothing, " A.UploadFlag IN ('F','X','FF') And Case When C.FundCurrency <> A.SettCurrency Then 1 Else 0 End <= " & iCycle & _
                        " And C.UTFlag Like '" & sUTFlag & "' And FileCategory = 'XenosCashInOut' And A.AccDate <= '" & DtBizDate.DateTime.ToString("dd-MMM-yyyy", System.Globalization.CultureInfo.InvariantCulture) & "'")
                        ' The AAA total is general transactions plus cash-in-out rows.
                        iMaxRow = iMaxRow + GLDT.Rows.Count
                    End If
                Case "PRICE"
                    ' PRICE ignores the process type and the start row. It counts every non-empty
                    ' cell in column C, including any header, and it needs v_ObjSheet to be set.
                    iMaxRow = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("C:C"))
            End Select
            Return iMaxRow
        Catch ex As Exception
            ' When the exception policy asks for a rethrow the error propagates. Otherwise the
            ' caller gets 0, which looks the same as having no pending records.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            Return 0
        End Try
    End Function

End Class
