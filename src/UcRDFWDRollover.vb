' Builds a control that downloads a fund and cycle's currency forward maturity list into an
' editable grid, lets the user roll contracts to a new amount and maturity, and sends the selected
' rows to the derivative service as new orders or as settlement-amount updates. A download fills
' the shared DTFWDRoll table, adds working columns, runs a limit veto check on each row and
' derives valuation codes. Grid edits then recompute linked fields directly in that table. Saving
' and updating both take the table back from the grid, validate the selected rows, copy them out
' through a row filter and reset the screen when the service succeeds. Each row's Uploaded and
' SettFlag values decide which cells may be edited and which are shaded.
Option Explicit On
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls.ModClientUtility

Public Class UcRDFWDRollover
    '   UI for Trading module - Getting Forward Amount/ Forward Contracts for Existing Hedge with different Currencies

    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' Working table behind the grid, replaced by each download and taken back from the grid's data
    ''' source before sending. Edit handlers and SetValCode index it by data-source row index, never
    ''' by view row handle.
    ''' </summary>
    Private DTFWDRoll As New FendarenServiceRef.RS_RadarDerivative.DsProDevFo.pGetCurFWDMaturityListDataTable
    ''' <summary>
    ''' Read once when the control is built; here it is used only to look up the country ID below.
    ''' </summary>
    Private sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' Country ID passed to every GetWorkDay call when maturity and fixing dates are rolled.
    ''' </summary>
    Private sGlobalCountryID As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurrency, "")
    ''' <summary>
    ''' Columns that stay editable, and shaded, until the row's Uploaded value is "T"; ShowingEditor
    ''' and CustomDrawCell both test membership by FieldName.
    ''' </summary>
    Private VarFOField() As String = {"OrderAmt", "MaturityDate", "FixingDate", "RollTenor", "Remarks", "FVAdj", "FWDRefPrice", "ValCode", "ReferenceNo"}
    ''' <summary>
    ''' Columns that stay editable, and shaded, until the row's SettFlag is 1.
    ''' </summary>
    Private VarBOSett() As String = {"TranPrice", "SCNetProceed"}

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' Fund Code 
        AddHandler DirectCast(cmbFundCode, ButtonEdit).ButtonPressed, AddressOf cmbControl_ButtonPressed
        ' Both combos share the same two handlers. Pressing the button loads the full list, and
        ' typed text that the list lacks reloads it filtered by that text.
        AddHandler DirectCast(cmbFundCode, LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Cycle 
        AddHandler DirectCast(cmbCycle, ButtonEdit).ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler DirectCast(cmbCycle, LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Runs after the handlers and captions are in place, leaving both combos empty and the
        ' grid unbound.
        Initialise()

    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state and also runs after a successful save or settlement
    ''' update. The grid is unbound before the check boxes are cleared, so the chkAll handler finds
    ''' no rows. Clearing a checked chkValCode makes SetValCode recompute codes in the DTFWDRoll
    ''' table, which is still held but no longer shown.
    ''' </summary>
    Private Sub Initialise()
        cmbCycle.SetMyValue("")
        cmbFundCode.SetMyValue("")
        gcFWDRoll.DataSource = Nothing
        gvFWDRoll.BestFitColumns()
        dvpFWDRoll.RemoveControlError(cmbFundCode)
        dvpFWDRoll.RemoveControlError(cmbCycle)
        chkAll.Checked = False
        chkValCode.Checked = False
    End Sub

#Region "UI PAGE UPDATE"
    ''' <summary>
    ''' Sets captions, band titles, button texts and tooltips; most come from the current language
    ''' object and the rest are fixed English strings.
    ''' </summary>
    Private Sub ApplyUIText()

        Dim language As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage

        ' ===================================================================
        ' *******************************************************************
        ' ===================================================================

        ' set labels
        lblFundCode.Text = language.Lbl_FundCode  ' "fund code"
        lblRemarks.Text = "* Negative(-) Order Amount means Short Position"
        lblCycle.Text = language.Lbl_Cycle

        grpFilter.Text = language.Hdr_FilterInformation


        grpFWDRollover.Text = "Currency Hedge Information"

        ' set band names
        gbFund.Caption = "Portfolio Fund Details"
        gbFWDContract.Caption = "Currency Forward's Matured Details"
        gbOrder.Caption = "Currency Forward's Rollver Details"

        ' set column names
        'fwd rollover
        gccSelect.Caption = language.Col_Select
        gccFundCode.Caption = language.Col_FundCode
        gccFundCurrency.Caption = "Portfolio Fund Currency"
        gccFundName.Caption = "Portfolio Fund Name"
        gccHedgeCurrency.Caption = language.Col_HedgeCurrency
        gccCurrencyPair.Caption = language.Col_CurrencyPair
        gccOrderAmount.Caption = language.Col_OrderAmount
        gccFwdRefPrice.Caption = "Ref. Price"
        gccTradeDate.Caption = language.Col_TradeDate
        gccMaturityDate.Caption = language.Col_MaturityDate
        gccCP.Caption = language.Col_CounterParty
        gccCurrencyPair.Caption = language.Col_CurrencyPair
        gccMasterID.Caption = language.Col_MasterID
        gccOriMaturityDate.Caption = language.Col_MaturityDate
        gccOriRefPrice.Caption = language.Col_RefPrice
        gccOriTradeDate.Caption = language.Col_TradeDate
        gccOriFaceValue.Caption = language.Col_FaceValue
        gccSettleAmt.Caption = language.Col_SettleAmount
        gccFWDPrice.Caption = language.Col_FwdPrice
        gccTenor.Caption = language.Col_Tenor
        gccFixingDate.Caption = "Fixing Date"
        gccVetoErr.Caption = language.Col_Veto
        gccRemarks.Caption = language.Col_Remarks
        gccCurTrnID.Caption = language.Col_EventID
        gccFVAdj.Caption = "FV Adj."
        gccSettleCurrency.Caption = "Settle Currency"
        gccValCode.Caption = "Valuation Code"
        gccRefNo.Caption = "Reference No."
        gccCloseRefNo.Caption = "Close Ref. No"

        ' ===================================================================
        ' *******************************************************************
        ' ===================================================================

        ' set button labels
        btnSaveOrder.Text = language.Btn_SaveOrder
        btnClear.Text = language.Btn_Clear
        btnDLMaturity.Text = "Download Maturity"
        btnUpdSettleAmt.Text = "Update Settlement"
        btnRefreshVeto.Text = "Refresh Veto"
        chkAll.Text = language.Str_CheckAll
        chkValCode.Text = "Set Reference No. as Val. Code"

        'set button supertips
        cmbFundCode.SuperTip = GetSuperTips(language.Stt_FundCode, language.Stc_FundCode)
        cmbCycle.SuperTip = GetSuperTips(language.Stt_Cycle, language.Stc_Cycle)
        chkAll.SuperTip = GetSuperTips(language.Stt_SelectAll, language.Stc_SelectAll)
        btnSaveOrder.SuperTip = GetSuperTips("Save Order", "Click to Save Currency Forward Order/Allocation")
        btnClear.SuperTip = GetSuperTips(language.Stt_Clear, language.Stc_Clear)
        btnDLMaturity.SuperTip = GetSuperTips("Download Maturity", "Download Currency Forward Contract Maturity List")
        btnRefreshVeto.SuperTip = GetSuperTips("Refresh Veto Checking", "Refresh Veto Limit Check")
        btnUpdSettleAmt.SuperTip = GetSuperTips("Update Settlement Amount", "Update Currency Forward Maturity's Settlement Amount")
        chkValCode.SuperTip = GetSuperTips("Check Val. Code", "Checked to set Reference Number as Valuation Code")

        language = Nothing
    End Sub
#End Region
#Region "FWD ROLLOVER TAB MODULE"
    ''' <summary>
    ''' Does nothing unless the filter panel validates. The grid stays unbound while DTFWDRoll is
    ''' replaced with the service's list for the chosen cycle and fund and while its working columns
    ''' are filled; it is rebound only at the end.
    ''' </summary>
    Private Sub DownloadFWDMaturity()
        Dim sMsg As String
        Dim bytVeto As Boolean
        Dim iRow As Integer
        If dvpFWDRoll.Validate = False Then Exit Sub

        gcFWDRoll.DataSource = Nothing
        DTFWDRoll = FendarenServices.RadarDerivativeService.GetCurFWDMaturityList(cmbCycle.EditValue, cmbFundCode.EditValue)
        ' Each working column is added only if the service table lacks it. The default applies to
        ' rows added later, and the loop below fills the rows already present.
        If DTFWDRoll.Columns.Contains("Select") = False Then
            DTFWDRoll.Columns.Add("Select", GetType(System.Boolean))
            DTFWDRoll.Columns("Select").DefaultValue = False
        End If
        If DTFWDRoll.Columns.Contains("FVAdj") = False Then
            DTFWDRoll.Columns.Add("FVAdj", GetType(System.Double))
            DTFWDRoll.Columns("FVAdj").DefaultValue = 0
        End If
        If DTFWDRoll.Columns.Contains("Veto") = False Then
            DTFWDRoll.Columns.Add("Veto", GetType(System.String))
            DTFWDRoll.Columns("Veto").DefaultValue = ""
        End If
        If DTFWDRoll.Columns.Contains("VetoErr") = False Then
            DTFWDRoll.Columns.Add("VetoErr", GetType(System.String))
            DTFWDRoll.Columns("VetoErr").DefaultValue = ""
        End If
        If DTFWDRoll.Columns.Contains("CloseRefPrice") = False Then
            DTFWDRoll.Columns.Add("CloseRefPrice", GetType(System.Double))
            DTFWDRoll.Columns("CloseRefPrice").DefaultValue = 0
        End If

        For iRow = 0 To DTFWDRoll.Rows.Count - 1
            DTFWDRoll(iRow)("Select") = False
            ' FVAdj is the gap between the order amount and the unit face value: OrderAmt
            ' 1,000,000 on UnitFaceValue 800,000 gives 200,000. The CellValueChanged handler keeps
            ' this relation when either side is edited.
            DTFWDRoll(iRow)("FVAdj") = DTFWDRoll(iRow)("OrderAmt") - DTFWDRoll(iRow)("UnitFaceValue")
            ' Veto holds the Boolean result and VetoErr the text built by VetoChecking; SaveOrder
            ' rejects selected rows whose Veto is False.
            bytVeto = VetoChecking(DTFWDRoll(iRow)("qFundCode"), DTFWDRoll(iRow)("qStockCode"), sMsg)
            DTFWDRoll(iRow)("Veto") = bytVeto
            DTFWDRoll(iRow)("VetoErr") = sMsg
            ' A row with no qCurTrnID gets an empty one and a generated valuation code; a row that
            ' already has one keeps the ValCode it was downloaded with.
            If DTFWDRoll(iRow).qCurTrnID Is Nothing Then
                DTFWDRoll(iRow).qCurTrnID = ""
                SetValCode(iRow)
            End If

            DTFWDRoll(iRow)("CloseRefPrice") = 0
        Next

        gcFWDRoll.DataSource = DTFWDRoll
        gvFWDRoll.BestFitColumns()

    End Sub
    ''' <summary>
    ''' Sends the selected rows' settlement amounts to the service. A selected row that is already
    ''' settled (SettFlag "1") stops the call with a 1-based row number in r_sErrMsg and a False
    ''' result, because Exit Function returns the default value. In every other case the result is
    ''' True, even when no row is selected or the service returns False. Only a True reply from the
    ''' service shows the message and resets the screen.
    ''' </summary>
    Private Function UpdateFWDMaturityAmt(ByRef r_sErrMsg As String) As Boolean
        Dim blnSucess As Boolean = False

        ' Before a download, and after Clear or a save, the grid lists nothing, so there is nothing
        ' to send and DTFWDRoll keeps its table for the val-code box.
        If gcFWDRoll.DataSource Is Nothing Then Return True
        ' Takes the table back from the grid's data source, and AcceptChanges marks all its rows
        ' unchanged before they are checked and copied.
        DTFWDRoll = CType(gcFWDRoll.DataSource, FendarenServiceRef.RS_RadarDerivative.DsProDevFo.pGetCurFWDMaturityListDataTable)
        DTFWDRoll.AcceptChanges()
        For iRow As Integer = 0 To DTFWDRoll.Rows.Count - 1
            If DTFWDRoll(iRow)("Select") = True AndAlso DTFWDRoll(iRow)("SettFlag") = "1" Then
                r_sErrMsg = "Transaction at row " & iRow + 1 & " already Settled. Please reverse settlement to change the maturity amount."
                Exit Function
            Else
                Continue For
            End If
        Next

        ' ToTable copies only the selected rows for the service call. The filter is then taken off
        ' the bound view, so the grid keeps every row and row handles still match table indexes.
        DTFWDRoll.DefaultView.RowFilter = "Select = True"

        Dim DT As New DataTable
        DT = DTFWDRoll.DefaultView.ToTable
        DTFWDRoll.DefaultView.RowFilter = ""

        ' Nothing is sent when no row is selected.
        If DT.Rows.Count > 0 Then
            If FendarenServices.RadarDerivativeService.UpdFWDMaturityAmt(DT) Then
                MessageBox.Show("Currency Forward(s) maturity's settlement amount updated!", "Update Settlement Amount", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialise()
            End If
        End If

        blnSucess = True
        Return blnSucess
    End Function
    ''' <summary>
    ''' Saves the selected rows as forward orders. Each selected row needs a non-zero FWDRefPrice
    ''' and OrderAmt, a Veto of True and an Uploaded value other than "T". The first row that fails,
    ''' in table order, puts its 1-based number in r_sErrMsg and ends the call with False. A True
    ''' reply from SaveFOFWDTrn shows a message and resets the screen.
    ''' </summary>
    Private Function SaveOrder(ByRef r_sErrMsg As String) As Boolean
        Dim blnSucess As Boolean = False

        ' Before a download, and after Clear or a save, the grid lists nothing, so there is nothing
        ' to send and DTFWDRoll keeps its table for the val-code box.
        If gcFWDRoll.DataSource Is Nothing Then Return True
        DTFWDRoll = CType(gcFWDRoll.DataSource, FendarenServiceRef.RS_RadarDerivative.DsProDevFo.pGetCurFWDMaturityListDataTable)
        DTFWDRoll.AcceptChanges()
        For iRow As Integer = 0 To DTFWDRoll.Rows.Count - 1
            If DTFWDRoll(iRow)("Select") = True Then

                If DTFWDRoll(iRow)("FWDRefPrice") = 0 Then
                    r_sErrMsg = "Forward reference price is 0 at row " & iRow + 1
                    Exit Function
                End If
                If DTFWDRoll(iRow)("OrderAmt") = 0 Then
                    r_sErrMsg = "Order amount is 0 at row " & iRow + 1
                    Exit Function
                End If
                If DTFWDRoll(iRow)("Veto") = False Then
                    r_sErrMsg = "Veto failed at row " & iRow + 1
                    Exit Function
                End If
                If DTFWDRoll(iRow)("Uploaded") = "T" Then
                    r_sErrMsg = "Transaction processed to back office. Please uncheck selection at row " & iRow + 1
                    Exit Function
                End If

            Else
                Continue For
            End If
        Next

        ' The filter and copy run only after every selected row has passed, so a failing row means
        ' nothing is sent.
        DTFWDRoll.DefaultView.RowFilter = "Select = True"

        Dim DT As New DataTable
        DT = DTFWDRoll.DefaultView.ToTable
        DTFWDRoll.DefaultView.RowFilter = ""

        If DT.Rows.Count > 0 Then
            If FendarenServices.RadarDerivativeService.SaveFOFWDTrn(DT, True, True) Then
                MessageBox.Show("Order Saved!", "Currency Forward Oder", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialise()
            End If
        End If

        blnSucess = True
        Return blnSucess
    End Function
    ''' <summary>
    ''' Asks the limit engine for a verdict on the fund and stock and returns it. An empty fund code
    ''' skips the call and yields True with an empty message. The message is built from the Boolean:
    ''' a pass leaves the text "True", and a failure gives "False - " followed by the engine's
    ''' message.
    ''' </summary>
    Private Function VetoChecking(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String) As Boolean
        VetoChecking = True
        v_sVetoErr = ""

        If v_sFundCode <> "" Then
            VetoChecking = FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "LNK")
            If VetoChecking = False Then
                v_sVetoErr = VetoChecking & " - " & v_sVetoErr
            Else
                v_sVetoErr = VetoChecking
            End If
        End If
    End Function
    ''' <summary>
    ''' Re-runs VetoChecking for each row handle, reading fund and stock from the view's cells and
    ''' writing back through the view. Each write raises CellValueChanged, whose branches ignore
    ''' these columns but still commit the table and refit the columns.
    ''' </summary>
    Private Sub RefreshVetoCheck()
        Dim bytVeto As Boolean = True
        Dim sMsg As String = ""

        With gvFWDRoll
            For iRow As Integer = 0 To gvFWDRoll.RowCount - 1
                bytVeto = VetoChecking(.GetRowCellValue(iRow, gccFundCode), .GetRowCellValue(iRow, gccStockCode), sMsg)
                .SetRowCellValue(iRow, gccVeto, bytVeto)
                .SetRowCellValue(iRow, gccVetoErr, sMsg)
            Next

        End With
        gvFWDRoll.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Builds ValCode for one table row, or for all rows when called with -1. With chkValCode
    ''' checked the code is the row's ReferenceNo. Otherwise it is qStockCode, "*", then the day and
    ''' month padded to two digits and the year: day 5 and month 3 give "0503" followed by the year.
    ''' </summary>
    Private Sub SetValCode(Optional v_iRow As Integer = -1)
        Dim sTempMaturityKey As String
        Dim dtmTempMaturityDate As DateTime

        If v_iRow = -1 Then
            For iRow As Integer = 0 To DTFWDRoll.Rows.Count - 1
                If chkValCode.Checked = True Then
                    DTFWDRoll(iRow)("ValCode") = DTFWDRoll(iRow)("ReferenceNo")
                Else
                    dtmTempMaturityDate = DTFWDRoll(iRow)("MaturityDate")
                    sTempMaturityKey = Microsoft.VisualBasic.Right("0" & dtmTempMaturityDate.Day, 2) & Microsoft.VisualBasic.Right("0" & dtmTempMaturityDate.Month, 2) & dtmTempMaturityDate.Year
                    DTFWDRoll(iRow)("ValCode") = DTFWDRoll(iRow)("qStockCode") + "*" + sTempMaturityKey
                End If
            Next
        Else
            If chkValCode.Checked = True Then
                DTFWDRoll(v_iRow)("ValCode") = DTFWDRoll(v_iRow)("ReferenceNo")
            Else
                dtmTempMaturityDate = DTFWDRoll(v_iRow)("MaturityDate")
                sTempMaturityKey = Microsoft.VisualBasic.Right("0" & dtmTempMaturityDate.Day, 2) & Microsoft.VisualBasic.Right("0" & dtmTempMaturityDate.Month, 2) & dtmTempMaturityDate.Year
                DTFWDRoll(v_iRow)("ValCode") = DTFWDRoll(v_iRow)("qStockCode") + "*" + sTempMaturityKey
            End If
        End If

        ' Commits and refits after every call, which during a download means once for each new
        ' row.
        DTFWDRoll.AcceptChanges()
        gvFWDRoll.BestFitColumns()
    End Sub

#Region "BASE"
    ''' <summary>
    ''' Posts the grid's active editor value as soon as the date changes, so CellValueChanged
    ''' recomputes the dependent fields without waiting for the user to leave the cell.
    ''' </summary>
    Private Sub dtpDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpDate.EditValueChanged
        Try
            gvFWDRoll.PostEditor()
        Catch ex As Exception
            ' The exception policy decides the outcome; the exception is rethrown only when it
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Fills a lookup combo chosen by its upper-cased Name; a non-empty v_sKey narrows the list to
    ''' the typed text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                Dim dt_GEN_QUICK_TEMPLATE As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                ' The company and user IDs are placed into SQL text with single quotes doubled.
                ' The user clause limits the list to funds returned for the current user.
                dt_GEN_QUICK_TEMPLATE = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", Replace(CStr(g_CurrentCompanyID), "'", "''")), v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(CStr(SecurityManager.CurrentUser.U_ID), "'", "''") & "') AS Fund)")

                ' The all-funds entry, keyed "%%", is added only to the full list, not to a search
                ' by typed text.
                If v_sKey = Nothing Then
                    Dim drGEN_QUICK_TEMPLATE As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                    drGEN_QUICK_TEMPLATE = dt_GEN_QUICK_TEMPLATE.NewGeneralLookUpRow
                    drGEN_QUICK_TEMPLATE("qFundCode") = "%%"
                    drGEN_QUICK_TEMPLATE("FundName") = MainMdl.MYLanguage.Str_AllFunds
                    dt_GEN_QUICK_TEMPLATE.Rows.InsertAt(drGEN_QUICK_TEMPLATE, 0)
                End If

                ModClientUtility.SetCMB(v_ObjCmb, dt_GEN_QUICK_TEMPLATE, "qFundCode|FundName", MainMdl.MYLanguage.Str_FundCode & "|" & MainMdl.MYLanguage.Str_FundName, "100|250")
            Case "CMBCPCODE" : QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey)
            Case "CMBCURRPAIR" : QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey)
            Case "CMBCYCLE" : QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, , , , , , 1)
        End Select

    End Sub
    ''' <summary>
    ''' Reloads the full list each time the button is pressed, then opens it.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            LoadCMB(sender)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Empty text does nothing, so clearing the box does not trigger a reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
#Region "FWD Rolling Tab EVENTS"
    ''' <summary>
    ''' A False result means a selected row failed validation, and sErrMsg then holds the reason.
    ''' </summary>
    Private Sub btnSaveOrder_Click(sender As Object, e As EventArgs) Handles btnSaveOrder.Click
        Dim sErrMsg As String

        Try
            If SaveOrder(sErrMsg) = False Then
                MessageBox.Show(sErrMsg, "Validation Fail!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
    ''' <summary>
    ''' Keeps each row's linked fields in step after a user edit. It pairs amount with FV
    ''' adjustment, tenor with maturity and fixing dates, and transaction price with settlement
    ''' amount.
    ''' </summary>
    Private Sub gvFWDRoll_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFWDRoll.CellValueChanged
        Dim iRow As Integer
        Try
            iRow = gvFWDRoll.GetDataSourceRowIndex(e.RowHandle)

            'order amount
            If e.Column.FieldName = "FVAdj" Then

                ' The edited row's handle is turned into its index in DTFWDRoll, so the same row
                ' is updated however the view is sorted or filtered. Dependent fields are written
                ' to the table, not through the view, so they do not raise this event again. That
                ' is why FVAdj and OrderAmt can update each other without looping.
                DTFWDRoll(iRow)("OrderAmt") = DTFWDRoll(iRow)("UnitFaceValue") + DTFWDRoll(iRow)("FVAdj")
            End If
            ' This is the inverse of the step above: OrderAmt 850,000 on UnitFaceValue 800,000
            ' gives FVAdj 50,000.
            If e.Column.FieldName = "OrderAmt" Then

                DTFWDRoll(iRow)("FVAdj") = DTFWDRoll(iRow)("OrderAmt") - DTFWDRoll(iRow)("UnitFaceValue")
            End If
            'maturity rolling
            If e.Column.FieldName = "RollTenor" Then
                'Set Value date
                DTFWDRoll(iRow)("MaturityDate") = FendarenServices.UtilityService.GetWorkDay(DTFWDRoll(iRow)("ExMaturityDate"), DTFWDRoll(iRow)("RollTenor"), sGlobalCountryID)
                'Fixing Date
                DTFWDRoll(iRow)("FixingDate") = FendarenServices.UtilityService.GetWorkDay(DTFWDRoll(iRow)("MaturityDate"), -2, sGlobalCountryID)
                ' ValCode is rebuilt because, unless chkValCode is checked, it embeds the maturity
                ' date that was just changed.
                SetValCode(iRow)
            End If
            'Tran Price
            If e.Column.FieldName = "TranPrice" Then

                ' iCalcMethod 1 uses the price difference: 100,000 × (1.35 − 1.30) gives 5,000.
                ' Any other method uses reciprocals, 100,000 × (1/1.25 − 1/1.30) ≈ 3,077. That
                ' branch is skipped when either price is zero, which avoids a division by zero,
                ' and SCNetProceed then keeps its old value.
                If DTFWDRoll(iRow)("iCalcMethod") = 1 Then
                    'Settlement Amt
                    DTFWDRoll(iRow)("SCNetProceed") = DTFWDRoll(iRow)("UnitFaceValue") * (DTFWDRoll(iRow)("TranPrice") - DTFWDRoll(iRow)("fTranRefPrice"))
                ElseIf DTFWDRoll(iRow)("TranPrice") <> 0 And DTFWDRoll(iRow)("fTranRefPrice") <> 0 Then
                    'Settlement Amt
                    DTFWDRoll(iRow)("SCNetProceed") = DTFWDRoll(iRow)("UnitFaceValue") * ((1 / DTFWDRoll(iRow)("TranPrice")) - (1 / DTFWDRoll(iRow)("fTranRefPrice")))
                End If

            End If
            'Maturity Date
            If e.Column.FieldName = "MaturityDate" Then

                'RollTenor change
                DTFWDRoll(iRow)("RollTenor") = DateDiff(DateInterval.Day, DTFWDRoll(iRow)("ExMaturityDate"), DTFWDRoll(iRow)("MaturityDate"))

                'Fixing Date
                DTFWDRoll(iRow)("FixingDate") = FendarenServices.UtilityService.GetWorkDay(DTFWDRoll(iRow)("MaturityDate"), -2, sGlobalCountryID)

                ' A direct maturity edit sets RollTenor to the day count from ExMaturityDate, so a
                ' date 30 days later gives 30. It then recomputes the fixing date the same way as
                ' a tenor edit and rebuilds ValCode.
                SetValCode(iRow)
            End If

            ' Every edit, including one that matched no branch, leaves the table with no pending
            ' changes.
            DTFWDRoll.AcceptChanges()
            gvFWDRoll.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets Select on every row handle to the box's state. Converting CheckState to Boolean makes
    ''' Indeterminate count as checked.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Dim bytChk As Boolean

        Try
            bytChk = chkAll.CheckState
            With gvFWDRoll
                For iRow As Integer = 0 To gvFWDRoll.RowCount - 1
                    .SetRowCellValue(iRow, gccSelect, bytChk)
                Next
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Blocks an editor before it opens. Listed order columns lock once Uploaded is "T", settlement
    ''' columns lock once SettFlag is 1, and Select locks only when both hold. A row that is
    ''' uploaded but not settled can therefore still be selected for a settlement update.
    ''' </summary>
    Private Sub gvFWDRoll_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvFWDRoll.ShowingEditor
        Try
            Dim v_gvSender As DevExpress.XtraGrid.Views.Grid.GridView = sender
            If VarFOField.ToList.IndexOf(v_gvSender.FocusedColumn.FieldName) >= 0 And v_gvSender.GetRowCellValue(v_gvSender.FocusedRowHandle, gccUploaded) = "T" Then e.Cancel = True
            If VarBOSett.ToList.IndexOf(v_gvSender.FocusedColumn.FieldName) >= 0 And v_gvSender.GetRowCellValue(v_gvSender.FocusedRowHandle, gccSettFlag) = 1 Then e.Cancel = True

            'Cancel Edit For Review Purpose
            If v_gvSender.FocusedColumn.FieldName = "Select" AndAlso (v_gvSender.GetRowCellValue(v_gvSender.FocusedRowHandle, gccSettFlag) = 1 And v_gvSender.GetRowCellValue(v_gvSender.FocusedRowHandle, gccUploaded) = "T") Then e.Cancel = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnDLMaturity_Click(sender As Object, e As EventArgs) Handles btnDLMaturity.Click
        Try
            DownloadFWDMaturity()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnRefreshVeto_Click(sender As Object, e As EventArgs) Handles btnRefreshVeto.Click
        Try
            RefreshVetoCheck()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Shades the listed columns in light yellow exactly when ShowingEditor would not block them,
    ''' so shaded cells are the editable ones for that row.
    ''' </summary>
    Private Sub gvFWDRoll_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvFWDRoll.CustomDrawCell
        Try
            With CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                If VarFOField.ToList.IndexOf(e.Column.FieldName) >= 0 AndAlso .GetRowCellValue(e.RowHandle, gccUploaded) <> "T" Then e.Appearance.BackColor = Color.LightGoldenrodYellow
                If VarBOSett.ToList.IndexOf(e.Column.FieldName) >= 0 AndAlso .GetRowCellValue(e.RowHandle, gccSettFlag) <> 1 Then e.Appearance.BackColor = Color.LightGoldenrodYellow
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same contract as the save button: a False result carries the reason in sErrMsg.
    ''' </summary>
    Private Sub btnUpdSettleAmt_Click(sender As Object, e As EventArgs) Handles btnUpdSettleAmt.Click
        Dim sErrMsg As String
        Try
            If UpdateFWDMaturityAmt(sErrMsg) = False Then
                MessageBox.Show(sErrMsg, "Validation Fail!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes ValCode for all rows whenever the box changes, including when Initialise clears
    ''' it.
    ''' </summary>
    Private Sub chkValCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkValCode.CheckedChanged
        Try
            SetValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
#End Region
End Class
