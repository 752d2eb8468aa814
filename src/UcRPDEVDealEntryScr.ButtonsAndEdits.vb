' Event handlers and helpers for a user control whose five tabs (CF, FA, LN, OP, RS) share one set
' of handlers. Each handler reads sender.Tag to learn its tab and fetches that tab's controls with
' GetValue(tag, name). Edits to prices, rates and fees call CalcValue to rebuild the cost, gross
' and net totals, which sit in controls shared by all tabs. Add, Search and the transaction-ID
' search hand a tab and an action word to UpdateGrid. Changing or clearing a tab empties its stock
' lookup, and most recalculation then waits until a stock is chosen again. Most handlers pass
' exceptions to the "PresentationPolicy" exception policy, and ShowWaitForm and SetWaitFormText
' drive the DevExpress splash manager.
Imports System.Math
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.FendarenServices

Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnBreach_Click(sender As Object, e As EventArgs) Handles btnLNBreachDetail.Click, btnRSBreach.Click, _
                                                               btnFABreachDetail.Click, btnCFBreachDetail.Click, _
                                                                btnOPBreachDetail.Click
        Try
            ' Breach details open only when both a fund and a stock are selected. ItemIndex is -1
            ' when nothing is selected. Because And does not short-circuit, the stock lookup is
            ' fetched even when no fund is chosen.
            If cmbFundCode.ItemIndex > -1 And GetValue(sender.Tag, "StockCode").itemIndex > -1 Then
                Dim BreachRule As New FormBreachDetails
                Dim What As String = "B"
                Select Case GetValue(sender.Tag, "TrnCode").EditValue
                    Case "DS", "DC" : What = "S"
                    Case Else : What = "B"
                End Select
                ' The net total is passed as an absolute value, so a net of -1500 and a net of
                ' 1500 both send 1500; the direction travels only in What.
                BreachRule.SetTransactionDetails(cmbFundCode.EditValue, GetValue(sender.Tag, "StockCode").EditValue, Math.Abs(CalcNet.EditValue), What, "A", iSettleLeg)
                BreachRule.Show()
            End If
        Catch ex As Exception
            ' The policy decides the outcome: when HandleException returns True, the original
            ' exception is rethrown to the event raiser, and otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnFinalize_Click(sender As Object, e As EventArgs) Handles btnFinalize.Click
        Try
            Finalise()
        Catch ex As Exception
            ' The wait form is closed before the policy runs, so a failure inside Finalise does
            ' not leave the splash open over the error handling.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSearchTrnID_Click(sender As Object, e As EventArgs) Handles btnSearchTrnID.Click
        Dim value As String = InputBox("Enter Tran ID", "Search Transaction ID")
        ' InputBox returns an empty string when the user cancels or enters nothing, and that case
        ' skips the search.
        If Len(value) > 0 Then
            Try
                ' The ID is written to txtTrnID before UpdateGrid runs, and UpdateGrid is called
                ' with no tab, so it is not tied to the current tab.
                txtTrnID.EditValue = value
                UpdateGrid("", "SEARCH_TRNID")
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shared by the Add buttons; sender.Tag names the tab. The row is added only when the fund,
    ''' the broker and that tab's fields pass their checks and a stock is selected.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnCFAdd.Click, btnFAAdd.Click, btnLNAdd.Click, btnOPAdd.Click, btnRSAdd.Click
        Try
            ' With And, the header check and the tab check both run even if the first one fails.
            If DxGeneral.Validate() And GetValue(sender.Tag, "Validate").Validate() Then
                If GetValue(sender.Tag, "StockCode").ItemIndex > -1 Then
                    ' The totals are recalculated first, so the row that UpdateGrid adds carries
                    ' the current cost, gross and net.
                    CalcValue(sender.Tag)
                    UpdateGrid(sender.Tag, "ADD")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the Clear buttons and called by Init with Nothing as e. Empties the stock, prices
    ''' and fees of the tab named by sender.Tag and the computed totals.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnCFClear.Click, btnFAClear.Click, btnLNClear.Click, btnOPClear.Click, btnRSClear.Click
        Try
            Dim sDerType As String = sender.Tag
            ' The stock goes first, so the fee handlers below find no stock and skip CalcValue.
            GetValue(sDerType, "StockCode").Properties.DataSource = Nothing
            GetValue(sDerType, "StockCode").EditValue = Nothing
            ' Each of these names must resolve through GetValue for the given tab; a name that
            ' does not resolve raises and goes to the policy.
            For Each sItem As String In {"UnitFaceValue", "CostPrice", "OpenPrice", "Brokerage", "ClearingFee", "StampDuty", "CustodianFee", "WSPrice", "WSProfit"}
                GetValue(sDerType, sItem).EditValue = 0
            Next
            GetValue(sDerType, "ExRate").EditValue = 1
            ' These totals are shared by all tabs, so clearing any one tab zeroes them for every
            ' tab.
            CalcCost.EditValue = 0 : CalcGross.EditValue = 0 : CalcNet.EditValue = 0
            txtTrnID.EditValue = "" : txtMasterBuyID.EditValue = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnCFSearch.Click, btnFASearch.Click, btnLNSearch.Click, btnOPSearch.Click, btnRSSearch.Click
        Try
            ' The fund, stock, transaction code and trade date entered on the tab narrow the search.
            UpdateGrid(sender.Tag, "SEARCH")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A price, rate, face value or fee changed: cost, gross and net are worked out again for the
    ''' tab named by sender.Tag, once a stock is selected there.
    ''' </summary>
    Private Sub CalcFee_EditValueChanged(sender As Object, e As EventArgs) Handles _
    CalcCFBrokerage.EditValueChanged, CalcCFClearingFee.EditValueChanged, CalcCFCostPrice.EditValueChanged, CalcCFCustodianFeeCC.EditValueChanged, CalcCFExRate.EditValueChanged, CalcCFStampDuty.EditValueChanged, _
    CalcFABrokerage.EditValueChanged, CalcFAClearing.EditValueChanged, CalcFACostPrice.EditValueChanged, CalcFACust.EditValueChanged, CalcFAExRate.EditValueChanged, CalcFAStamp.EditValueChanged, calcFAUnitFaceValue.EditValueChanged, _
    CalcLNBrokerage.EditValueChanged, CalcLNClearing.EditValueChanged, CalcLNCostPrice.EditValueChanged, CalcLNCustodian.EditValueChanged, CalcLNStamp.EditValueChanged, CalcLNUnitFaceValue.EditValueChanged, _
    CalcOPBrokerage.EditValueChanged, CalcOPClearing.EditValueChanged, CalcOPCustodian.EditValueChanged, CalcOPExRate.EditValueChanged, CalcOPStamp.EditValueChanged, _
    CalcRSFixRate.EditValueChanged, CalcRSFloatRate.EditValueChanged, CalcRSUnitFaceValue.EditValueChanged
        Try
            ' The guard stops fee edits from recalculating before a stock exists. Clearing a tab
            ' relies on this guard to avoid recalculating while it resets the fee fields.
            If GetValue(sender.Tag, "StockCode").ItemIndex > -1 Then
                CalcValue(sender.Tag)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' LoadCMB lists securities for an opening code and held positions for a closing one, so a new
    ''' transaction code drops the stock chosen from the other list.
    ''' </summary>
    Private Sub RadioTrnCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioCFTrnCode.SelectedIndexChanged, RadioFATrnCode.SelectedIndexChanged, _
                                                                                          RadioLNTrnCode.SelectedIndexChanged, RadioOPTrnCode.SelectedIndexChanged, RadioRSTrnCode.SelectedIndexChanged
        Try
            GetValue(sender.Tag, "StockCode").Properties.DataSource = Nothing
            GetValue(sender.Tag, "StockCode").EditValue = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A disabled fund or broker lookup can't be corrected by the user, so its error mark goes; once
    ''' enabled again it is checked again.
    ''' </summary>
    Private Sub cmbHeader_EnabledChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EnabledChanged, cmbBrokerCode.EnabledChanged
        Try
            ' Validate marks the control again when it becomes enabled; RemoveControlError removes
            ' the mark while it is disabled.
            If sender.Enabled Then
                DxGeneral.Validate(sender)
            Else
                DxGeneral.RemoveControlError(sender)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            ' Both the settlement date and the accounting date follow the trade date on every
            ' change, which overwrites any value typed into them earlier.
            dtpSettDate.EditValue = dtpTradeDate.EditValue : dtpAccDate.EditValue = dtpTradeDate.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CalcEditable_EditValueChanged(sender As Object, e As EventArgs) Handles _
    CalcCFStampDuty.KeyUp, CalcCFClearingFee.KeyUp, CalcCFBrokerage.KeyUp, CalcFAStamp.KeyUp, CalcFAClearing.KeyUp, CalcFABrokerage.KeyUp, CalcOPStamp.KeyUp, CalcOPClearing.KeyUp, CalcOPBrokerage.KeyUp
        Try
            ' This runs on each key release in the brokerage, clearing and stamp fields of the CF,
            ' FA and OP tabs. Unlike CalcFee_EditValueChanged, it recalculates without checking
            ' that a stock is selected.
            CalcValue(sender.Tag)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CalcWholeSaleProfitCF(ByVal v_sDerType As String)
        Dim WSSign As Integer = 1
        ' When the company setting is off, the profit field is left untouched rather than zeroed.
        Dim WholeSaleFlag As Boolean = UtilityService.GetCompanySetting("WholeSaleFlag")
        If WholeSaleFlag = True Then
            If GetValue(v_sDerType, "LongShort").EditValue = "S" Then
                WSSign = -1
            End If
            ' Profit is (open price - WS price) × face value, negated for "S". For example, 10.5
            ' and 10.2 with a face value of 1000 give 300, or -300 for "S".
            CalcCalcProfit.Value = (CalcCFOpenPrice.Value - CalcCFWSPrice.Value) * CalcCFUnitFaceValue.Value * WSSign
        End If
    End Sub

    Private Sub CalcWholeSaleProfitOP(ByVal v_sDerType As String)
        Dim WSSign As Integer = 1
        Dim WholeSaleFlag As Boolean = UtilityService.GetCompanySetting("WholeSaleFlag")
        If WholeSaleFlag = True Then
            If GetValue(v_sDerType, "LongShort").EditValue = "S" Then
                WSSign = -1
            End If
            ' This is the same formula as for CF, but it uses the OP cost price in place of an
            ' open price and writes to the OP profit field.
            CalcOPCalcProfit.Value = (CalcOPCostPrice.Value - CalcOPWSPrice.Value) * CalcOPUnitFaceValue.Value * WSSign
        End If
    End Sub

    Private Sub CalcWholeSale_EditValueChanged(sender As Object, e As EventArgs) Handles RadioOPLongShort.EditValueChanged, RadioCFLongShort.EditValueChanged, _
                                                                                          CalcOPWSPrice.EditValueChanged, CalcCFWSPrice.EditValueChanged, _
                                                                                            CalcOPUnitFaceValue.EditValueChanged, CalcCFUnitFaceValue.EditValueChanged, _
                                                                                                CalcOPCostPrice.EditValueChanged, CalcCFOpenPrice.EditValueChanged

        ' There is no Try here, so a failure in the setting lookup or the arithmetic reaches the
        ' event raiser directly. Tags other than "CF" and "OP" do nothing.
        Select Case sender.Tag
            Case "CF"
                CalcWholeSaleProfitCF(sender.Tag)
            Case "OP"
                CalcWholeSaleProfitOP(sender.Tag)
        End Select

    End Sub

    Public Sub UpdateTranStatus(v_iRow As Integer, Status As String)
        Try
            Dim GridDT As DataTable = grdMain.DataSource
            ' v_iRow indexes the table's rows, not the grid's sorted view. An index outside the
            ' row count raises and is handed to the policy.
            GridDT(v_iRow).Item("Upload") = Status
            grdMain.DataSource = GridDT
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            Select Case TabType.SelectedTabPage.Name
                Case "TPDCF"
                Case "TPDFA"
                Case "TPDLN"
                Case "TPDOP"
                Case "TPIRS"
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' Any open wait form is closed before a new one is shown, so repeated True calls
                ' leave one FormProcessing open. Passing False avoids an error when no form is
                ' open.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            ' This works on the Default splash manager, so it expects a wait form that
            ' ShowWaitForm(True) has already opened.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The suffix is always appended: "Uploading" becomes "Uploading Please wait...", and
            ' the empty default gives " Please wait..." with a leading space.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This holder stores values under the same property names the editors use (EditValue, Value,
    ''' SelectedIndex, Enabled, MinimumSize) and does nothing else.
    ''' </summary>
    Private Class MyObj
        ''' <summary>
        ''' EditValue and Value both read and write this one field, so setting either one changes
        ''' what the other returns.
        ''' </summary>
        Private sMyValue As String = ""
        Private iSelectedIndex As Integer = 0
        Private bEnabled As Boolean = True
        ''' <summary>
        ''' The defaults are an empty string, index 0, enabled, and a minimum size of 1.
        ''' </summary>
        Private iMinSize As Integer = 1

        Public Property EditValue() As String
            Get
                EditValue = sMyValue
            End Get
            Set(ByVal sValue As String)
                sMyValue = sValue
            End Set
        End Property
        Public Property Value() As String
            Get
                Value = sMyValue
            End Get
            Set(ByVal sValue As String)
                sMyValue = sValue
            End Set
        End Property
        Public Property SelectedIndex() As Integer
            Get
                SelectedIndex = iSelectedIndex
            End Get
            Set(ByVal iValue As Integer)
                iSelectedIndex = iValue
            End Set
        End Property
        Public Property Enabled() As Boolean
            Get
                Enabled = bEnabled
            End Get
            Set(ByVal bValue As Boolean)
                bEnabled = bValue
            End Set
        End Property
        Public Property MinimumSize() As Integer
            Get
                MinimumSize = iMinSize
            End Get
            Set(ByVal iValue As Integer)
                iMinSize = iValue
            End Set
        End Property
    End Class

End Class
