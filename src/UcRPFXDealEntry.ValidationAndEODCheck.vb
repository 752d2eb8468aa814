' Validation, end-of-day checks and calculator logic for an FX deal entry control whose deal rows
' sit in GridView1. Each cell is checked as it is edited, through ValidatingEditor and lookups
' against the utility service. ValidateEntry re-walks every row before a save, and ValidateControl
' runs the DX error providers, choosing which ones from bImport and bWSFlag. CheckEOD works out a
' close cycle and asks the SOD/EOD service whether posting is allowed. CalcWS_LostFocus fills in
' whichever of amount, rate or counter-amount can be derived, then pushes the rate into each grid
' row's WSProfit or SellAmt.
Imports FendarenServiceRef
Imports FendarenCommonLib.ClassCommonLib
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Counts weekdays from the start date inclusive to the end date exclusive, and does not skip
    ''' holidays. Friday to the next Monday gives 1 (Friday only), and a start on or after the end
    ''' gives 0.
    ''' </summary>
    Public Function getWorkDayDiff(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date) As Integer
        Dim iDayDiff As Integer = 0
        Do Until v_dtStartDate >= v_dtEndDate
            If v_dtStartDate.DayOfWeek <> DayOfWeek.Saturday And v_dtStartDate.DayOfWeek <> DayOfWeek.Sunday Then
                iDayDiff += 1
            End If
            v_dtStartDate = v_dtStartDate.AddDays(1)
        Loop
        Return iDayDiff
    End Function

    ''' <summary>
    ''' Stops at the first row with a blank fund code or a zero BuyAmt, puts the message in
    ''' r_sErrMsg and returns False. Otherwise it returns True.
    ''' </summary>
    Private Function ValidateEntry(Optional ByRef r_sErrMsg As String = "") As Boolean
        Try
            ValidateEntry = True

            Dim v_GridView As DevExpress.XtraGrid.Views.Grid.GridView
            v_GridView = GridView1
            For v_iCount As Integer = 0 To v_GridView.RowCount - 1
                ' Under late binding a null cell compares equal to "", so a missing fund code
                ' fails here as well as an empty one.
                If v_GridView.GetRowCellValue(v_iCount, "qFundCode") = "" Then
                    ' Sets the error on the whole fund column, not on a single row's cell.
                    v_GridView.SetColumnError(GcFund, MYLanguage.Stc_SelectFund)
                    r_sErrMsg = MYLanguage.Str_InvalidFndCode
                    GoTo errExit
                End If
                ' Only exactly zero is rejected here. Negative amounts are stopped earlier, by the
                ' editor validation.
                If v_GridView.GetRowCellValue(v_iCount, "BuyAmt") = 0 Then
                    r_sErrMsg = MYLanguage.Str_InvalidAmount
                    GoTo errExit
                End If
            Next
            v_GridView = Nothing

            ' On success this jumps past errExit so the True result is kept. Each failure path
            ' jumps to errExit instead.
            If ValidateEntry Then GoTo ProcExit

errExit:
            ValidateEntry = False

ProcExit:

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Runs for the cell being edited and picks the check by comparing FocusedColumn with each
    ''' column reference. Setting e.Valid to False keeps the editor open with ErrorText shown. A
    ''' passing value calls ClearColumnErrors, which also clears the fund column error set by
    ''' ValidateEntry.
    ''' </summary>
    Private Sub gridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Dim GridView As DevExpress.XtraGrid.Views.Base.ColumnView
        Dim Col_FundCode As DevExpress.XtraGrid.Columns.GridColumn
        Dim Col_BuyAmt As DevExpress.XtraGrid.Columns.GridColumn
        Dim Col_SellAmt As DevExpress.XtraGrid.Columns.GridColumn
        Dim Col_ExchRate As DevExpress.XtraGrid.Columns.GridColumn
        Dim Col_ClmCP As DevExpress.XtraGrid.Columns.GridColumn
        Dim Col_CrrPair As DevExpress.XtraGrid.Columns.GridColumn
        Dim qryGeneralGrp As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView
        gv = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        GridView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)

        Col_FundCode = GridView.Columns("qFundCode")
        Col_BuyAmt = GridView.Columns("BuyAmt")
        Col_SellAmt = GridView.Columns("SellAmt")
        Col_ExchRate = GridView.Columns("ExchgRateRetail")
        Col_ClmCP = GridView.Columns("qCPCode")
        Col_CrrPair = GridView.Columns("CurrencyPair")

        Try
            If GridView.FocusedColumn Is Col_FundCode Then
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Stc_SelectFund
                ElseIf FendarenServices.UtilityService.GetLookUpData("qFundCode", "aaAAAFundSdf", Nothing, "qFundCode = '" + Replace(Convert.ToString(e.Value), "'", "''") + "'", Nothing, Nothing).Rows.Count = 0 Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Str_MsgHdrEmptyFundCode
                Else
                    GridView.ClearColumnErrors()
                End If
            End If
            If GridView.FocusedColumn Is Col_BuyAmt Then
                ' Unlike SellAmt, the round amount must be strictly positive.
                If e.Value <= 0 Or e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "Round amount cannot be zero, negative or blank"
                Else
                    GridView.ClearColumnErrors()
                End If
            End If
            If GridView.FocusedColumn Is Col_ExchRate Then
                If e.Value <= 0 Then
                    e.Valid = False
                    e.ErrorText = "Exchange Rate cannot be zero or negative"
                Else
                    GridView.ClearColumnErrors()
                End If
            End If
            If GridView.FocusedColumn Is Col_SellAmt Then
                ' Zero is allowed for the settle amount; only negative or blank values are
                ' rejected.
                If e.Value < 0 Or e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "Settle Amount cannot be less than zero or blank"
                Else
                    GridView.ClearColumnErrors()
                End If
            End If

            ' Same pattern as the fund code: blank is rejected first, then the code must exist in
            ' the counterparty lookup.
            If GridView.FocusedColumn Is Col_ClmCP Then
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = "Please Select Counter Party Code"
                ElseIf FendarenServices.UtilityService.GetLookUpData("qCPCode", "aaAAACounterPartySdf", Nothing, "qCPCode = '" + Replace(Convert.ToString(e.Value), "'", "''") + "'", Nothing, Nothing).Rows.Count = 0 Then
                    e.Valid = False
                    e.ErrorText = "Invalid Counter Party Code"
                Else
                    GridView.ClearColumnErrors()
                End If
            End If

            ' The currency pair must exist in the currency pair lookup; the match uses the same
            ' quoted filter as the other lookups.
            If GridView.FocusedColumn Is Col_CrrPair Then
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Stc_CurrencyPair
                ElseIf FendarenServices.UtilityService.GetLookUpData("qCurrencyPair", "aaAAACurrencyPairSdf", Nothing, "qCurrencyPair = '" + Replace(Convert.ToString(e.Value), "'", "''") + "'", Nothing, Nothing).Rows.Count = 0 Then
                    e.Valid = False
                    e.ErrorText = "Invalid Currency Pair"
                Else
                    GridView.ClearColumnErrors()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates the security only when its stock code is not already on file. Outside batch mode the
    ''' currencies and bank come from the form fields; in batch mode they come from the parameters.
    ''' With USD, EUR and bank X the description is "FX Between USDEUR With Bank X". A failure only
    ''' shows a message box; nothing is returned or thrown.
    ''' </summary>
    Private Sub CheckSecCodeExist(ByVal sStockCode As String, ByVal sGlobalCurrency As String, Optional ByVal v_bBatch As Boolean = False, Optional ByVal v_sBatchCur1 As String = "", Optional ByVal v_sBatchCur2 As String = "", Optional ByVal v_sBatchCP As String = "")
        If Not FendarenServices.UtilityService.CheckRecExist("qStockCode", sStockCode, "aaAAASecuritySdf", "") Then
            ' In batch mode v_sBatchCP is passed both in the description and in the argument where
            ' the form mode passes cmbFI.Text.
            If FendarenServices.UtilityService.AutoCreateSecurity(sStockCode, sStockCode, "FX Between " & IIf(v_bBatch = False, txtCurr1.Text, v_sBatchCur1) & IIf(v_bBatch = False, txtCurr2.Text, v_sBatchCur2) & " With Bank " & IIf(v_bBatch = False, txtCshCP.Text, v_sBatchCP), "FRX", "FRX", IIf(v_bBatch = False, cmbFI.Text, v_sBatchCP), sGlobalCurrency, "000", "CSH", "CUR", 0, True, "", "", 0, Nothing, 0.0, -1) = False Then
                MessageBox.Show(strFailCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the fund's ClientRegion and ClientType report attributes into the ByRef arguments.
    ''' </summary>
    Private Sub SetClientInfo(ByVal v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")

        ' A "0" from GetDesc is treated as no value and stored as an empty string.
        If r_sClientRegion = "0" Then
            r_sClientRegion = ""
        End If

        If r_sClientType = "0" Then
            r_sClientType = ""
        End If
    End Sub

    ''' <summary>
    ''' Clears the error icons on every control registered in objValidate and objValidateWS, one
    ''' provider for each list.
    ''' </summary>
    Private Sub RemoveControlError()
        For Each Ctrl In objValidate
            dvpFXDeal.RemoveControlError(CType(Ctrl, Control))
        Next

        For Each Ctrl In objValidateWS
            dvpFXDealWS.RemoveControlError(CType(Ctrl, Control))
        Next
    End Sub

    ''' <summary>
    ''' In import mode no provider is run and the result stays True. Otherwise both providers must
    ''' pass when bWSFlag is set, and only dvpFXDeal otherwise.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        Try
            ValidateControl = True

            If bImport Then

            Else
                If bWSFlag Then
                    ' OrElse skips dvpFXDealWS when dvpFXDeal already fails, so the WS errors only
                    ' show once the main fields pass.
                    If Not dvpFXDeal.Validate() OrElse Not dvpFXDealWS.Validate() Then
                        GoTo ErrExit
                    End If
                Else
                    If Not dvpFXDeal.Validate() Then
                        GoTo ErrExit
                    End If
                End If
            End If

            If ValidateControl Then GoTo ProcExit

ErrExit:
            ValidateControl = False

ProcExit:
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' The message is both written to v_sErrMsg and returned; an empty string means the EOD check
    ''' passed. A blank stock code leaves the close cycle at 0.
    ''' </summary>
    Public Function CheckEOD(ByVal v_iRow As Integer, ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sErrMsg As String) As String
        Dim v_iCloseCycle As Integer = 0, v_sErrDesc As String = ""
        Dim bFundEvent As Boolean
        Dim iFCycle As Integer = 0

        If v_sStockCode <> "" Then
            If FendarenServices.UtilityService.CheckRecExist("qStockCode", v_sStockCode, "aaAAASecuritySdf", "") = False Then

                ' bFundEvent is always False here, so the cycle depends only on the fund cycle.
                ' For example, a fund cycle of 2 gives a close cycle of 1, and 0 gives 0.
                bFundEvent = False
                iFCycle = FendarenServices.UtilityService.GetFundCycle(v_sFundCode)

                If iFCycle = 0 And bFundEvent = 0 Then
                    v_iCloseCycle = 0
                Else
                    v_iCloseCycle = 1
                End If
            Else
                ' For an existing security the close cycle comes from the fund and security pair.
                v_iCloseCycle = FendarenServices.UtilityService.GetCloseCycle(v_sFundCode, v_sStockCode)
            End If
        End If


        If FendarenServices.SDFSODEODService.CheckEODFlag(v_iCloseCycle, v_sErrDesc) = False Then
            v_sErrMsg = v_sErrDesc
        Else
            v_sErrMsg = ""
        End If

        Return v_sErrMsg
    End Function

    ''' <summary>
    ''' Shared handler for the three calculator fields, branched by sender name. sCP is the
    ''' component GetParam returns at position 1 of the currency pair split on "/". When cmbCurr1
    ''' equals sCP the amount is multiplied by the rate; otherwise it is divided.
    ''' </summary>
    Private Sub CalcWS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcWSAmt1.LostFocus, CalcWSAmt2.LostFocus, CalcWSRate.LostFocus
        Try
            Dim sCP As String
            Dim dProfit As Double = 0.0
            If sender.name = "CalcWSAmt1" Then
                CalcWSAmt1.EditValue = sender.value
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                    sCP = GetParam(cmbCurrPair.Text, "/", 1).ToString
                    ' Both values must be non-zero, which also keeps the division below from
                    ' dividing by zero. With Amt1 1000, rate 1.25 and a matching currency, Amt2
                    ' becomes CurrencyRound(1250) in the settlement currency.
                    If bWSFlag = True AndAlso (sender.value <> 0 And CalcWSRate.Value <> 0) Then
                        If cmbCurr1.Text = sCP Then
                            CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(sender.value * CalcWSRate.EditValue, cmbSettCurr.EditValue)
                        Else
                            CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(sender.value / CalcWSRate.EditValue, cmbSettCurr.EditValue)
                        End If

                    End If
                End If
            End If

            If sender.NAME = "CalcWSAmt2" Then
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                    sCP = GetParam(cmbCurrPair.EditValue, "/", 1).ToString
                    If bWSFlag = True Then
                        ' Fills only the field that is still zero. The rate is solved when it is
                        ' blank, for example Amt2 1250 over Amt1 1000 gives 1.25. Amt1 is solved
                        ' when it is blank. If all three are set, nothing changes.
                        If sender.Value <> 0 And CalcWSAmt1.Value <> 0 And CalcWSRate.Value = 0 Then
                            If cmbCurr1.Text = sCP Then
                                CalcWSRate.EditValue = Math.Round(sender.value / CalcWSAmt1.EditValue, 12, MidpointRounding.AwayFromZero)
                            Else
                                CalcWSRate.EditValue = Math.Round(CalcWSAmt1.EditValue / sender.value, 12, MidpointRounding.AwayFromZero)
                            End If
                        ElseIf sender.Value <> 0 And CalcWSAmt1.Value = 0 And CalcWSRate.Value <> 0 Then
                            If cmbCurr1.Text = sCP Then
                                ' Amt1 is rounded to 2 decimals here, not through CurrencyRound.
                                CalcWSAmt1.EditValue = Math.Round(sender.value / CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                            Else
                                CalcWSAmt1.EditValue = Math.Round(sender.value * CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                    End If
                Else
                    ' Without a currency pair and first currency, focus goes back to the pair
                    ' combo and the handler ends.
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If

            If sender.name = "CalcWSRate" Then
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                    sCP = GetParam(cmbCurrPair.EditValue, "/", 1).ToString
                    If bWSFlag = True Then
                        ' In WS mode a new rate recomputes Amt2. It then sets each row's WSProfit
                        ' to SellAmt minus the rounded BuyAmt converted at the rate, so SellAmt
                        ' 1300, BuyAmt 1000 and rate 1.25 give 50.
                        If sender.value <> 0 And CalcWSAmt1.Value <> 0 Then
                            If cmbCurr1.Text = sCP Then
                                CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(CalcWSAmt1.EditValue * sender.value, cmbSettCurr.EditValue)
                                Dim dCBal As Double
                                With GridView1
                                    For r As Integer = 0 To .RowCount - 1
                                        dCBal = .GetRowCellValue(r, "SellAmt") - FendarenServices.UtilityService.CurrencyRound((.GetRowCellValue(r, "BuyAmt") * sender.value), cmbSettCurr.EditValue)
                                        .SetRowCellValue(r, "WSProfit", dCBal)
                                    Next
                                End With
                            Else
                                CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(CalcWSAmt1.EditValue / sender.value, cmbSettCurr.EditValue)

                                Dim dCBal As Double
                                With GridView1
                                    For r As Integer = 0 To .RowCount - 1
                                        dCBal = .GetRowCellValue(r, "SellAmt") - FendarenServices.UtilityService.CurrencyRound((.GetRowCellValue(r, "BuyAmt") / sender.value), cmbSettCurr.EditValue)
                                        .SetRowCellValue(r, "WSProfit", dCBal)
                                    Next
                                End With
                            End If
                        End If
                    Else
                        ' Outside WS mode the rate recomputes each row's SellAmt from BuyAmt:
                        ' first rounded to 2 decimals, then by currency. A row whose BuyAmt or
                        ' rate is zero keeps its SellAmt and has WSProfit reset to 0.
                        With GridView1
                            For r As Integer = 0 To .RowCount - 1
                                If sender.value <> 0 And .GetRowCellValue(r, "BuyAmt") <> 0 Then
                                    If cmbCurr1.Text = sCP Then
                                        dProfit = Math.Round(.GetRowCellValue(r, "BuyAmt") * sender.value, 2, MidpointRounding.AwayFromZero)
                                        .SetRowCellValue(r, "SellAmt", FendarenServices.UtilityService.CurrencyRound(dProfit, cmbSettCurr.EditValue))
                                    Else
                                        dProfit = Math.Round(.GetRowCellValue(r, "BuyAmt") / sender.value, 2, MidpointRounding.AwayFromZero)
                                        .SetRowCellValue(r, "SellAmt", FendarenServices.UtilityService.CurrencyRound(dProfit, cmbSettCurr.EditValue))
                                    End If
                                Else
                                    .SetRowCellValue(r, "WSProfit", 0)
                                End If
                            Next
                        End With
                    End If
                Else
                    ' Unlike the CalcWSAmt2 branch, focus moves to the pair combo without exiting,
                    ' though nothing follows in the handler.
                    cmbCurrPair.Focus()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
