' Fills a lookup combo on the deal entry screen, choosing what to load from the control's
' upper-cased name. Fund, broker, counterparty and underlying-asset combos go to QuickCMBLoad with
' a fixed lookup name. Stock-code combos build a pipe-separated column list and a filter, fetch
' rows through UtilityService.GetLookUpData, and bind them with SetCMB. The combo's Tag supplies
' the product code for the derivative-type filter, and the transaction code returned by GetValue
' picks the source view and columns. The master-security branch reads the fund combo, the trade
' and accounting dates, and the transaction ID, so those should hold values before it runs.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars

Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UtilityService

Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The combo is late-bound, so any control exposing these members works. ov_sCriteria, when
    ''' given, is ANDed onto the filter. v_sUpdateGrid is only tested for Nothing; any value forces
    ''' an empty transaction code and so the Case Else branch.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing, _
                        Optional ByVal v_sUpdateGrid As String = Nothing)
        Dim dtCurr As DataTable = New dsSDFGeneral.GeneralLookUpDataTable
        Dim qCMBName As String
        Dim sLookupCol As String

        qCMBName = v_ObjCmb.name
        ' Falls back to Properties.Name when the control itself has no name.
        If Len(qCMBName) = 0 Then qCMBName = v_ObjCmb.properties.name

        ' A name matching no case leaves the combo untouched.
        Select Case UCase(qCMBName)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, ov_sCriteria, "qFundCode|FundName|FundCurrency|UTFlag", _
                             "Fund Code|Name", Nothing, 0, 0)
            Case "CMBCFSTOCKCODE", "CMBFASTOCKCODE", "CMBLNSTOCKCODE", "CMBOPSTOCKCODE", "CMBRSSTOCKCODE"
                ' When validation fails, the stock combo is not reloaded and keeps its current
                ' rows.
                If DxGeneral.Validate = False Then
                    Exit Sub
                End If

                ' The Tag holds the product code. For example, Tag "FA" gives the filter
                ' DEV_qDerType='DFA' and adds a Strike Price caption.
                Dim sProdCode As String = v_ObjCmb.Tag

                Dim qTrnCode As String
                If v_sUpdateGrid Is Nothing Then
                    qTrnCode = GetValue(sProdCode, "TrnCode").EditValue
                Else
                    qTrnCode = ""
                End If

                Select Case qTrnCode
                    Case "DO", "DP", "DF", "IO"
                        ' Some entries pair two names with '='. The quoted ones embed picker
                        ' values: LCD is the trade date, and NCD and PurchaseDate are the
                        ' accounting date.
                        sLookupCol = "qStockCode|StockName|fRefPrice=Dev_fStrikePrice|StockCurrency|Dev_Exchange|iFrecuency=Dev_iFrequency"
                        sLookupCol &= "|MaturityDate=Dev_MaturityDate|Basis=Dev_Basis"
                        sLookupCol += "|LCD='" & dtpTradeDate.EditValue & "'|NCD='" & dtpAccDate.EditValue & "'|PurchaseDate='" & dtpAccDate.EditValue & "'"

                        ' This branch excludes rows with a nonzero Inactive flag; the Case Else
                        ' branch does not.
                        If ov_sCriteria IsNot Nothing Then
                            dtCurr = UtilityService.GetLookUpData(sLookupCol, "v_SecurityAll", v_sKey, _
                                       "qProductType='DEV' And DEV_qDerType='D" & sProdCode & "' And Inactive = 0 And " & ov_sCriteria, Nothing, Nothing)
                        Else
                            dtCurr = UtilityService.GetLookUpData(sLookupCol, "v_SecurityAll", v_sKey, _
                                        "qProductType='DEV' And DEV_qDerType='D" & sProdCode & "' And Inactive = 0 ", Nothing, Nothing)
                        End If
                        SetCMB(v_ObjCmb, dtCurr, sLookupCol, "Stock Code|Stock Name" & IIf(sProdCode = "FA", "|Strike Price", "").ToString, "0|0|0", 0, 0)

                    Case "DC", "DS", "II", "IC"
                        sLookupCol = "qStockCode|StockName|fRefPrice|UnitFaceValue|CostSC|MaturityDate|qMasterID|StockCurrency|Dev_Exchange"
                        sLookupCol &= "|Basis=Dev_Basis|LCD|NCD|PurchaseDate|iFrecuency=Dev_iFrequency|TranYTM=PurchaseYTM"
                        ' The HistoryDate clause is only added when the trade date is before
                        ' dtBoBizDate, and then this equals the trade date.
                        Dim dtBusinessDate As Date = IIf(dtpTradeDate.EditValue >= dtBoBizDate, "1-Jan-3000", dtpTradeDate.EditValue)


                        Dim strCri As String = "qProductType='DEV' And qFundCode='" & cmbFundCode.EditValue & "' And DEV_qDerType='D" & sProdCode & "' "
                        ' A trade date on or after dtBoBizDate reads qMasterFlag='1' rows. An
                        ' earlier date reads qMasterFlag='0' rows filtered to that HistoryDate.
                        strCri &= " And qMasterFlag='" & CInt(IIf(dtpTradeDate.EditValue >= dtBoBizDate, 1, 0)) & "' "
                        If dtpTradeDate.EditValue < dtBoBizDate Then
                            strCri &= " And HistoryDate='" & FormatDateTime(dtBusinessDate, DateFormat.GeneralDate) & "' "
                        End If

                        ' With no transaction ID, holdings whose UnitFaceValue is zero are left
                        ' out; an existing transaction lists them as well.
                        If txtTrnID.EditValue = "" Then
                            strCri &= " And UnitFaceValue<>0 "
                        End If


                        If ov_sCriteria IsNot Nothing Then strCri &= " And " & ov_sCriteria

                        dtCurr = UtilityService.GetLookUpData(sLookupCol, "v_MasterSecurity", v_sKey, strCri, Nothing, Nothing)

                        ' Six captions cover the first six lookup columns; the remaining columns
                        ' get no caption.
                        SetCMB(v_ObjCmb, dtCurr, sLookupCol, "Stock Code|Stock Name|Ref Price|Unit|CostSC|Maturity Date", "0|0|0|0|0|0", 6, 0)

                        With v_ObjCmb
                            ' Shows MaturityDate as a date, using the shared date format.
                            .Properties.columns("MaturityDate").FormatType = DevExpress.Utils.FormatType.DateTime
                            .Properties.columns("MaturityDate").FormatString = GetFormatString("Date", 2)
                        End With

                    Case Else
                        ' Same columns as the first branch, but with no Inactive filter. This
                        ' branch also runs for any unlisted code and whenever v_sUpdateGrid is
                        ' passed.
                        sLookupCol = "qStockCode|StockName|fRefPrice=Dev_fStrikePrice|StockCurrency|Dev_Exchange|iFrecuency=Dev_iFrequency"
                        sLookupCol &= "|MaturityDate=Dev_MaturityDate|Basis=Dev_Basis"
                        sLookupCol += "|LCD='" & dtpTradeDate.EditValue & "'|NCD='" & dtpAccDate.EditValue & "'|PurchaseDate='" & dtpAccDate.EditValue & "'"

                        If ov_sCriteria IsNot Nothing Then
                            dtCurr = UtilityService.GetLookUpData(sLookupCol, "v_SecurityAll", v_sKey, _
                                                            "qProductType='DEV' And DEV_qDerType='D" & sProdCode & "' And " & ov_sCriteria, Nothing, Nothing)
                        Else
                            dtCurr = UtilityService.GetLookUpData(sLookupCol, "v_SecurityAll", v_sKey, _
                                          "qProductType='DEV' And DEV_qDerType='D" & sProdCode & "' ", Nothing, Nothing)
                        End If
                        SetCMB(v_ObjCmb, dtCurr, sLookupCol, "Stock Code|Stock Name" & IIf(sProdCode = "FA", "|Strike Price", "").ToString, "0|0|0", 0, 0)
                End Select


            Case "CMBBROKERCODE"
                ' These combos use QuickCMBLoad's defaults for columns and captions.
                QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBRSCPCODE"
                QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBOPUNDERLYINGASSET"
                QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)

        End Select

    End Sub

End Class
