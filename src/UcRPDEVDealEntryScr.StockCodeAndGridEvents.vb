' Fills the deal entry fields that depend on the chosen stock, and handles the cancel button and
' double-clicks on the main grid. A change in any of the five stock combos goes to one handler.
' The handler looks up the security and fills in the exchange rate, settlement days, face value,
' long or short, option terms, open price and maturity. It then adjusts some fields by transaction
' code. Each combo's Tag names its leg, and GetValue takes that Tag plus a field name to reach the
' leg's control. The handler leaves results in the shared iSettleLeg, DT_StockDetail and
' txtMasterBuyID.
Imports DevExpress.Data.Linq
Imports DevExpress.XtraEditors
Imports FendarenControls.FendarenMain
Imports ObreRo.RPDRulesManagement
Imports FendarenServiceRef
Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' sender is late-bound, so ItemIndex, Tag, EditValue and Properties are resolved at run time
    ''' on whichever combo fired.
    ''' </summary>
    Private Sub cmbStockCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRSStockCode.EditValueChanged, cmbOPStockCode.EditValueChanged, cmbLNStockCode.EditValueChanged, cmbFAStockCode.EditValueChanged, cmbCFStockCode.EditValueChanged
        Try
            ' Resetting to zero first means a missing selection or a failed lookup leaves no
            ' settlement days from the previous stock.
            iSettleLeg = 0
            ' An ItemIndex of -1 means no row is selected, and both the fund and the stock must be
            ' chosen before anything is filled.
            If cmbFundCode.ItemIndex > -1 And sender.ItemIndex > -1 Then
                Dim DTStock As DataTable

                Dim DTFund As DataTable

                DTStock = CType(sender.Properties.DataSource, DataTable)

                DTFund = CType(cmbFundCode.Properties.DataSource, DataTable)

                ' Single quotes are doubled, so a code like O'K becomes O''K and stays inside the
                ' Where string literal.
                DT_StockDetail = FendarenServices.UtilityService.GetLookUpData(Data:="*", Table:="v_SecurityAll", Where:="qStockCode='" & DTStock.AsEnumerable.ElementAtOrDefault(sender.itemIndex)("qStockCode").ToString.Replace("'", "''") & "' ")

                '*FXSOURCE
                '*get Exchange Rate andsFund Settlement

                Dim sFundCur As String = DTFund.AsEnumerable.ElementAtOrDefault(cmbFundCode.ItemIndex)("FundCurrency").ToString
                ' Both currencies come from the rows at the combos' selected indexes and feed the
                ' exchange-rate call below.
                Dim sStockCur As String = DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("StockCurrency").ToString
                ' PUT selects call/put index 1 and CAL selects 0. A selects type index 1 and E
                ' selects 0. Any other value leaves the radio unchanged.
                If sender.Tag = "OP" Then
                    If DT_StockDetail(0).Item("DEV_vaOptType_PutCall").ToString = "PUT" Then
                        RadioOPCallPut.SelectedIndex = 1
                    ElseIf DT_StockDetail(0).Item("DEV_vaOptType_PutCall").ToString = "CAL" Then
                        RadioOPCallPut.SelectedIndex = 0
                    End If
                    If DT_StockDetail(0).Item("DEV_vaOptType_AE").ToString = "A" Then
                        RadioOPDType.SelectedIndex = 1
                    ElseIf DT_StockDetail(0).Item("DEV_vaOptType_AE").ToString = "E" Then
                        RadioOPDType.SelectedIndex = 0
                    End If
                    ' Row 0 of DT_StockDetail is read directly, so an empty lookup throws and ends
                    ' up in the outer handler.
                    GetValue(sender.tag, "MaturityDate").Editvalue = CDate(DT_StockDetail(0).Item("DEV_MaturityDate").ToString)

                End If

                Dim iFXSource As Integer = 0

                ' The fund's FX source is passed as the last argument of GetExchangeRate, together
                ' with the trade date and the two currencies.
                iFXSource = FendarenServices.UtilityService.GetDesc(DescColumnName:="FXSource", TableName:="aaAAAFundSdf", KeyColumnName:="qFundCode", KeyValue:=cmbFundCode.Text)
                GetValue(sender.Tag, "ExRate").EditValue = FendarenServices.UtilityService.GetExchangeRate(dtpTradeDate.EditValue, sFundCur, sStockCur, 1, "T", 3, , , iFXSource)

                ' Settlement days are derived from the stock's exchange and the selected stock
                ' code.
                iSettleLeg = FendarenServices.UtilityService.GetNoOfSettleDays(DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("Dev_Exchange").ToString, sender.EditValue)
                Dim IFaceValue As Double

                ' Face value, maturity and long/short are set only when the stock table has a
                ' UnitFaceValue column.
                If DTStock.Columns.Contains("UnitFaceValue") Then
                    IFaceValue = DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("UnitFaceValue")
                    GetValue(sender.Tag, "MaturityDate").EditValue = CDate(DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("MaturityDate"))
                    Try
                        ' For trade codes DC or IC, a negative face value gives L and zero or more
                        ' gives S. Errors here are swallowed so the rest of the handler still
                        ' runs.
                        If ("DC,IC").IndexOf(GetValue(sender.Tag, "TrnCode").EditValue) > -1 Then
                            If IFaceValue < 0 Then
                                GetValue(sender.Tag, "LongShort").EditValue = "L"
                            Else
                                GetValue(sender.Tag, "LongShort").EditValue = "S"
                            End If

                        End If


                    Catch ex As Exception

                    End Try
                    ' The sign has already been captured in LongShort, so only the magnitude is
                    ' stored.
                    GetValue(sender.Tag, "UnitFaceValue").EditValue = Math.Abs(IFaceValue)
                    If sender.tag = "OP" Then
                        Dim dtOPStockDetTemp As New DataTable
                        ' Rows are sorted by qEventTrxID descending, so row 0 below is the latest
                        ' event for the master ID.
                        dtOPStockDetTemp = FendarenServices.UtilityService.GetLookUpData(
                Data:="A.qMasterID|A.qEventTrxID|A.UnderlyingAsset|A.CapValue|A.FloorValue|A.DigitalBarrierInOut|A.CallPut|A.DerType",
                Table:="BoAAAMasterExt A",
                Where:="A.qMasterID = '" & DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("qMasterID").ToString.Replace("'", "''") & "'",
                OrderBy:="qEventTrxID Desc")

                        If dtOPStockDetTemp.Rows.Count > 0 Then
                            ' The underlying combo is reloaded, filtered to that single asset,
                            ' before its value is set, so the value is present in its list.
                            LoadCMB(cmbOPUnderlyingAsset, Nothing, "qStockCode='" & dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("UnderlyingAsset").ToString.Replace("'", "''") & "'", Nothing)
                            GetValue(sender.Tag, "UnderLyingAsset").EditValue = dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("UnderlyingAsset")
                            GetValue(sender.Tag, "CapValue").EditValue = dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("CapValue")
                            GetValue(sender.Tag, "FloorValue").EditValue = dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("FloorValue")
                            GetValue(sender.Tag, "DigitalBarrier").EditValue = dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("DigitalBarrierInOut")
                            GetValue(sender.Tag, "CallPut").EditValue = dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("CallPut")
                            GetValue(sender.Tag, "DType").EditValue = dtOPStockDetTemp.AsEnumerable.ElementAtOrDefault(0)("DerType")
                        End If

                    End If
                End If

                ' RS replaces the reference price with TranYTM. The maturity date set here
                ' overrides the one set above. A missing column is swallowed, leaving the earlier
                ' values in place.
                If sender.Tag = "CF" Or sender.Tag = "FA" Or sender.Tag = "OP" Or sender.Tag = "RS" Then
                    Try
                        GetValue(sender.Tag, "OpenPrice").EditValue = DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("fRefPrice")
                        If sender.Tag = "RS" Then
                            GetValue(sender.Tag, "OpenPrice").EditValue = DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("TranYTM")
                        End If
                        GetValue(sender.tag, "MaturityDate").EditValue = DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("MaturityDate")
                        txtMasterBuyID.EditValue = DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("qMasterID")
                    Catch ex As Exception

                    End Try

                End If
                ' DO on an option takes the security's maturity. For other legs, a DO with no
                ' master ID defaults maturity to dtBoBizDate. DF on FA builds the master ID as
                ' fund code, asterisk and stock code, for example F01*ABC. DC, DP and DS change
                ' nothing.
                Select Case GetValue(sender.Tag, "TrnCode").EditValue
                    Case "DO"
                        If sender.tag = "OP" Then
                            GetValue(sender.tag, "MaturityDate").Editvalue = CDate(DT_StockDetail(0).Item("DEV_MaturityDate").ToString)
                        Else
                            If txtMasterBuyID.EditValue = "" Then
                                GetValue(sender.tag, "MaturityDate").EditValue = dtBoBizDate
                            End If


                        End If
                    Case "DC"

                    Case "DF"
                        If sender.Tag = "FA" Then
                            txtMasterBuyID.EditValue = cmbFundCode.EditValue & "*" & DTStock.AsEnumerable.ElementAtOrDefault(sender.ItemIndex)("qStockCode").ToString
                        End If
                    Case "DP"

                    Case "DS"

                End Select

            End If
        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            ' Cancel hands off to Init with True, and any error goes through the same presentation
            ' policy as the other handlers.
            Init(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub grdMain_DoubleClick(sender As Object, e As EventArgs) Handles grdMain.DoubleClick
        Try
            ' A double-click calls UpdateGrid with an empty first argument in GET mode.
            UpdateGrid("", "GET")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub



End Class
