' Loads linked-note and DCI orders into the order grid, checks them and emails their status. Rows
' come either from an existing order picked in a listing dialog (GetLNKFoTrn) or from a set of
' pending instructions (LoadInstructionOrder). Both paths rebuild the grid's table, fill the
' header controls and set the shared running total dTotalOrder. Validation refreshes the veto
' flags and then calls CheckTotalOrder, which recomputes dTotalOrder from the grid and compares it
' with the principal field. SendEmail re-reads a transaction, builds its HTML body through
' HTMLEmailBody, marks it SENT and writes it back.
Option Explicit On
Option Strict Off

Imports ObreRo.ModClientUtility
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo

Partial Public Class UcRDLNKOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The listing dialog is shown modally and the chosen order ID is read back after it closes.
    ''' DTLNKOrder is cleared whether or not an order comes back, and Initialize resets the form
    ''' when no ID is returned. Only a first row whose Uploaded flag trims to "O" loads into the
    ''' form. "C" reports the order as cancelled and reinitializes, and any other flag leaves the
    ''' grid table cleared.
    ''' </summary>
    Private Sub GetLNKFoTrn()
        Dim sClientType As String = ""
        Dim sClientRegion As String = ""
        Dim sOrderID As String
        Dim lStatus As Boolean = True
        Dim sErrMsg As String = ""
        Dim FormLNKFoTrnListing As New FormLNKFoTrnListing(bWholeSale, "O")

        FormLNKFoTrnListing.ShowDialog()
        DTLNKOrder.Clear()

        FormLNKFoTrnListing.GetDCIFoTrn(sOrderID)
        If Not (sOrderID Is Nothing) Then
            ' The total is reset so the loop below sums only this order's principal amounts.
            dTotalOrder = 0
            Dim dtDCI As New FoLnkPositionTrnDataTable
            dtDCI = FendarenServices.RadarDerivativeService.GetLNKFoTrnByOrderID(sOrderID)

            If dtDCI.Rows.Count > 0 Then
                With dtDCI(0)

                    Select Case Trim(.Uploaded)
                        Case "O"
                            Select Case .qDerType
                                Case "DLN"
                                    Me.cmbUnderlyingAsset.SetMyValue(.UnderlyingAsset)
                                    calcPriceMultiple.Value = .fPriceMultiple
                                    Me.cmbSettCurr.SetMyValue(.SettCurrency)
                                    rdgLinkedType.SelectedIndex = 0
                                    ' For DLN the spread is the raw difference: strike 1.2550
                                    ' against spot 1.2500 gives 0.005.
                                    calcPipSpread.Value = .StrikePrice - .SpotPrice

                                Case "DCI"
                                    Me.cmbCurrencyPair.SetMyValue(.qCurrencyPair)
                                    Me.cmbBaseCurr.SetMyValue(.BaseCurrency)
                                    txtAltCurrency.Text = .AltCurrency
                                    rdgLinkedType.SelectedIndex = 1
                                    ' For DCI the difference is scaled to pips: strike 1.1050
                                    ' against spot 1.1000 gives 50.
                                    calcPipSpread.Value = (.StrikePrice - .SpotPrice) * 10000

                            End Select

                            ' The type selector is locked so a loaded order cannot be switched
                            ' between the DLN and DCI layouts.
                            rdgLinkedType.Enabled = False
                            txtLnkOrderID.Text = sOrderID

                            ' These columns are added to the fetched table so each row can carry
                            ' the client, status and veto values the grid shows. Columns.Add
                            ' throws if a column of the same name already exists in the table.
                            dtDCI.Columns.Add("ClientType", GetType(String))
                            dtDCI.Columns.Add("ClientRegion", GetType(String))
                            dtDCI.Columns.Add("Status", GetType(String))
                            dtDCI.Columns.Add("UploadStatus", GetType(String))
                            dtDCI.Columns.Add("Veto", GetType(Boolean))
                            dtDCI.Columns.Add("VetoErr", GetType(String))

                            ' Each row gets its client details from its own fund code, a status
                            ' text from its Uploaded flag and a pending upload status. Its
                            ' principal is also added to the running total.
                            For i As Integer = 0 To dtDCI.Rows.Count - 1
                                SetClientInfo(dtDCI(i).qFundCode, sClientRegion, sClientType)
                                dtDCI(i)("ClientType") = sClientType
                                dtDCI(i)("ClientRegion") = sClientRegion
                                dtDCI(i)("Status") = GetStatusDesc(Trim(dtDCI(i)("Uploaded")))
                                dtDCI(i)("UploadStatus") = sPending
                                dTotalOrder += dtDCI(i).OrderPrincipalAmt

                                ' The veto check pairs each row's fund code with the stock code of
                                ' the first row, taken from the With block. sErrMsg is passed
                                ' ByRef and reused, so VetoErr holds whatever VetoChecking leaves
                                ' in it.
                                lStatus = VetoChecking(dtDCI(i).qFundCode, .qStockCode, sErrMsg)

                                dtDCI(i)("Veto") = lStatus
                                dtDCI(i)("VetoErr") = sErrMsg
                            Next

                            ' The grid's source is cleared before the new table is assigned, so
                            ' the grid binds to the fresh table.
                            gcLNKOrder.DataSource = Nothing
                            gcLNKOrder.DataSource = dtDCI
                            ' A counterparty code of "N/A" is shown as an empty selection.
                            If .qCPCode <> "N/A" Then
                                Me.cmbCP.SetMyValue(.qCPCode)
                            Else
                                Me.cmbCP.SetMyValue("")
                            End If
                            txtStockCode.Text = .qStockCode
                            dtpTradeDate.EditValue = .TradeDate
                            txtTenor.Text = .Tenor
                            calcWSYield.Value = .OrderWSYield
                            calcSpotPrice.Value = .SpotPrice
                            calcStrikePrice.Value = .StrikePrice
                            mmRemakrs.Text = .Remarks
                            calcLNPrice.Value = .LNPrice
                            cmbExcelBasis.SelectedIndex = .ExcelBasis
                            ' The principal field is set to the summed row amounts, so
                            ' CheckTotalOrder matches for a freshly loaded order.
                            calcPrincipalAmt.Value = dTotalOrder
                            txtTreasuryDealer.Text = .TreasuryDealer

                        Case "C"
                            MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Call Initialize()
                    End Select
                End With
            End If
        Else
            Call Initialize()
        End If
    End Sub

    ''' <summary>
    ''' A security is created only when CheckRecExist finds no qDerLink record for the stock code in
    ''' aaDerSecurityPdf. A failed creation is reported by message box only.
    ''' </summary>
    Private Sub CheckSecCodeExist()
        Dim lStatus As Boolean = True
        Dim sQStockCode As String
        Dim Secfactor As Integer = 1
        Dim currfactor As Integer = 1

        sQStockCode = txtStockCode.Text
        lStatus = FendarenServices.UtilityService.CheckRecExist("qDerLink", sQStockCode, "aaDerSecurityPdf", "")

        If lStatus = False Then
            Dim sIssuer As String = "330"

            ' For DCI, Secfactor is 1 when the pair's first three characters equal the base
            ' currency and -1 otherwise. For example, pair "EUR/USD" gives 1 with base EUR and -1
            ' with base USD.
            If (cmbCurrencyPair.EditValue <> "") And sDerType = "DCI" Then
                If Strings.Left(Trim(CStr(cmbCurrencyPair.EditValue)), 3) = cmbBaseCurr.EditValue Then
                    'same base currency
                    Secfactor = 1
                Else
                    'cross currency base
                    Secfactor = -1
                End If
            End If

            ' For DLN, currfactor is 0 when settlement is in the global currency and 1 otherwise.
            ' For DCI it stays at its initial 1.
            If sDerType = "DLN" Then
                If cmbSettCurr.EditValue = sGlobalCurrency Then
                    currfactor = 0
                Else
                    currfactor = 1 'cross currency
                End If
            End If

            ' IIf evaluates both branches, so every argument is computed whatever the type. DCI
            ' passes its base currency, alternate currency and pair. Other types pass the
            ' settlement currency and Nothing for the DCI-only values, and the name and
            ' description text differ by type.
            If Not FendarenServices.UtilityService.AutoCreateSecurity(sQStockCode, CStr(IIf(sDerType = "DCI", sDerType, "Linked Note") & " in " & cmbCP.Text), CStr(IIf(sDerType = "DCI", "Dual Currency Investment", "Linked Note") & " in " & cmbCP.Text), "LNK", "DEV", cmbCP.Text, CStr(IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue)), sIssuer, "DEV", sDerType, currfactor, True, CStr(IIf(sDerType = "DCI", txtAltCurrency.Text, Nothing)), CStr(IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue)), Secfactor, CStr(IIf(sDerType = "DCI", cmbCurrencyPair.Text, Nothing)), 0, -1) Then
                MessageBox.Show(MYLanguage.Str_FailToCreateStockSecurity, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The fund's ClientRegion and ClientType report attributes are returned through the ByRef
    ''' arguments. A lookup result of "0" is shown as "N/A".
    ''' </summary>
    Private Sub SetClientInfo(ByVal v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")

        If r_sClientRegion = "0" Then
            r_sClientRegion = "N/A"
        End If

        If r_sClientType = "0" Then
            r_sClientType = "N/A"
        End If

    End Sub

    ''' <summary>
    ''' Clears the validation marks on each control in objValidate. It also restores the principal
    ''' field's yellow and black colours, which Validation turns red and white when the totals do
    ''' not match.
    ''' </summary>
    Private Sub RemoveControlError()
        For Each Ctrl As Object In objValidate
            dvpDCIOrder.RemoveControlError(Ctrl)
        Next

        calcPrincipalAmt.BackColor = System.Drawing.Color.LightGoldenrodYellow
        calcPrincipalAmt.ForeColor = Drawing.Color.Black

    End Sub

    ''' <summary>
    ''' The transaction is re-read by ID, and its first row's representative supplies both the
    ''' recipient address and the name that starts the subject. The subject is "name - type - " plus
    ''' a suffix chosen by v_sType, so an unlisted type leaves the subject ending in " - ".
    ''' r_sStatus and r_sMsg are set only when the transaction is found.
    ''' </summary>
    Private Sub SendEmail(ByVal v_sType As String, ByVal v_sTrnID As String, ByRef r_sMsg As String, ByRef r_sStatus As String)
        Dim dtDCI As New FoLnkPositionTrnDataTable
        Dim sEmail As String
        Dim sSubject As String

        dtDCI = FendarenServices.RadarDerivativeService.GetLNKFoTrnByTrnID(v_sTrnID)
        If dtDCI.Rows.Count > 0 Then
            sEmail = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", dtDCI(0).qRepresentativeID, "")
            sSubject = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", dtDCI(0).qRepresentativeID, "") & " - " & sDerType & " - "

            Select Case v_sType
                Case "OR"
                    sSubject = sSubject & "Order Received"
                Case "TD"
                    sSubject = sSubject & "Done"
                Case "ND"
                    sSubject = sSubject & "Not Done"
                Case "C"
                    sSubject = sSubject & "Cancelled"
            End Select

            Call ModClientUtility.SendMail(sEmail, sSubject, HTMLEmailBody(dtDCI))

            ' The first row's EmailStatus is set to SENT and the table is saved back through
            ' UpdateFOLNKTran.
            r_sStatus = "SENT"
            dtDCI(0).EmailStatus = r_sStatus
            r_sMsg = MYLanguage.Col_EmailStatus & ": " & MYLanguage.Str_Sent

            Call FendarenServices.RadarDerivativeService.UpdateFOLNKTran(dtDCI)
        End If

    End Sub

    ''' <summary>
    ''' The body is built from the first row only, with names looked up for the representative,
    ''' fund, counterparty and booking user. Yields are shown as percentages, so 0.045 prints as
    ''' 4.5%. The principal is rounded and formatted to two decimals.
    ''' </summary>
    Private Function HTMLEmailBody(ByVal v_DT As FoLnkPositionTrnDataTable) As String
        Dim sPCM As String
        Dim sFundName As String
        Dim sCPName As String
        Dim sBookedBy_s As String
        Dim sBookedBy_l As String
        Dim sClientRegion As String = ""
        Dim sClientType As String = ""

        sPCM = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", v_DT(0).qRepresentativeID, "")
        sFundName = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", v_DT(0).qFundCode, "")

        sCPName = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", v_DT(0).qCPCode, "")
        sBookedBy_s = FendarenServices.UtilityService.GetDesc("LastName", "_User", "U_ID", v_DT(0).KeyInBy, "")
        ' When the user lookup returns a blank last name, the raw KeyInBy ID is shown instead.
        sBookedBy_l = IIf(Trim(sBookedBy_s) = "", v_DT(0).KeyInBy, Trim(sBookedBy_s))
        SetClientInfo(v_DT(0).qFundCode, sClientRegion, sClientType)

        HTMLEmailBody = "<html><body><font face=calibiri size=3>" & MYLanguage.Lbl_Dealer & " " & sBookedBy_l & "<br>" & _
                        MYLanguage.Lbl_TradeDate & " " & v_DT(0).TradeDate & "<br>" & _
                        MYLanguage.Lbl_PCM & " " & sPCM & "<br>" & _
                        sFundClientName & " " & sFundName & "<br>" & _
                        MYLanguage.Lbl_ClientType & " " & sClientType & "<br>" & _
                        MYLanguage.Lbl_ClientRegion & " " & sClientRegion & "<br>" & _
                        MYLanguage.Lbl_TransactionID & " " & v_DT(0).qLnkTrnID & "<br>" & _
                        MYLanguage.Lbl_PrincipalAmount & " " & v_DT(0).BaseCurrency & " " & FormatNumber(Math.Round(v_DT(0).OrderPrincipalAmt, 2), 2) & "<br>" & _
                        MYLanguage.Lbl_CurrencyPair & v_DT(0).qCurrencyPair & "<br>" & _
                        MYLanguage.Lbl_BaseCurrency & " " & v_DT(0).BaseCurrency & "<br>" & _
                        MYLanguage.Lbl_AlternateCurrency & " " & v_DT(0).AltCurrency & "<br>" & _
                        MYLanguage.Lbl_SpotRate & " " & v_DT(0).SpotPrice & "<br>" & _
                        MYLanguage.Lbl_StrikeRate & " " & v_DT(0).StrikePrice & "<br>" & _
                        MYLanguage.Lbl_TenorDays & " " & v_DT(0).Tenor & "<br>" & _
                        MYLanguage.Lbl_YieldToClient & " " & v_DT(0).OrderYield * 100 & "%" & "<br>" & _
                        MYLanguage.Lbl_YieldToBank & " " & v_DT(0).OrderWSYield * 100 & "%" & "<br>" & _
                        MYLanguage.Lbl_CounterParty & " " & sCPName & "<br>" & _
                        MYLanguage.Lbl_Remarks & " " & v_DT(0).Remarks & "<br>" & _
                        "</font></body></html>"

    End Function

    ''' <summary>
    ''' Splits a pair such as "EUR/USD" into sBaseCurr "EUR" and sQuoteCurr "USD". Input that does
    ''' not split into exactly two parts leaves both values unchanged.
    ''' </summary>
    Private Sub GetCurrency(v_sCurrencyPair As String)
        Dim sDelimeter As String = "/"
        Dim arrCurrency As String() = Split(v_sCurrencyPair, sDelimeter)

        If arrCurrency.Length = 2 Then
            sBaseCurr = arrCurrency(0)
            sQuoteCurr = arrCurrency(1)
        End If

    End Sub

    ''' <summary>
    ''' Returns the other side of a pair: ("EUR/USD", "EUR") gives "USD". Any currency other than
    ''' the first part returns the first part, so ("EUR/USD", "JPY") gives "EUR". Either input being
    ''' empty gives "".
    ''' </summary>
    Private Function GetOtherCurrency(v_sCurrencyPair As String, v_sCurrency As String) As String
        Dim sDelimeter As String = "/"
        Dim arrCurrency As String()

        GetOtherCurrency = ""
        If v_sCurrencyPair <> "" And v_sCurrency <> "" Then
            arrCurrency = Split(v_sCurrencyPair, sDelimeter)

            If v_sCurrency = arrCurrency(0) Then
                GetOtherCurrency = arrCurrency(1)
            Else
                GetOtherCurrency = arrCurrency(0)
            End If
        End If

    End Function

    ''' <summary>
    ''' Appends a blank order row with empty codes, an "N/A" instruction and pending upload status.
    ''' Veto starts True, and the grid is rebound to DTLNKOrder.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim drDCI As DataRow

        drDCI = DTLNKOrder.NewRow

        drDCI("qFundCode") = ""
        drDCI("qRepresentativeID") = ""

        drDCI("qLnkTrnID") = ""
        drDCI("qInstructionID") = "N/A"

        drDCI("Uploaded") = ""
        drDCI("EmailStatus") = ""
        drDCI("UploadStatus") = sPending
        drDCI("Veto") = True

        drDCI("VetoErr") = ""
        DTLNKOrder.Rows.Add(drDCI)

        gcLNKOrder.DataSource = DTLNKOrder

    End Sub

    Private Function GetStatusDesc(v_sStatus As String) As String
        GetStatusDesc = FendarenServices.RadarDerivativeService.GetLNKStatusDesc(v_sStatus)

    End Function

    ''' <summary>
    ''' Loads pending instructions as DCI rows, but only when they share pair, base currency,
    ''' alternate currency, tenor and counterparty and are all PENDING. Comparing neighbours is
    ''' enough, because equality carries along the chain of rows.
    ''' </summary>
    Private Sub LoadInstructionOrder(v_sInstructionID As String)
        Dim sClientRegion As String = ""
        Dim sClientType As String = ""
        Dim lTest As Boolean = True

        Try
            dTotalOrder = 0
            gcLNKOrder.DataSource = Nothing
            DTLNKOrder.Rows.Clear()

            Dim dt As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
            dt = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByMultipleID(v_sInstructionID)

            If dt.Rows.Count > 0 Then
                ' The bound stops at Count-2 so dt(i + 1) stays in range; with 3 rows it compares
                ' 0 with 1 and then 1 with 2. With one row the loop does not run and lTest stays
                ' True.
                For i As Integer = 0 To dt.Rows.Count - 2 'need 2 row
                    If dt(i).DCI_CurrencyPair <> dt(i + 1).DCI_CurrencyPair Then
                        lTest = False
                        Exit For
                    End If

                    If dt(i).DCI_BaseCurrency <> dt(i + 1).DCI_BaseCurrency Then
                        lTest = False
                        Exit For
                    End If

                    If dt(i).DCI_AltCurrency <> dt(i + 1).DCI_AltCurrency Then
                        lTest = False
                        Exit For
                    End If

                    If dt(i).DCI_Tenor <> dt(i + 1).DCI_Tenor Then
                        lTest = False
                        Exit For
                    End If

                    If dt(i).qCPCode <> dt(i + 1).qCPCode Then
                        lTest = False
                        Exit For
                    End If

                    If dt(i).Status <> "PENDING" Or dt(i + 1).Status <> "PENDING" Then
                        lTest = False
                        Exit For
                    End If

                Next
            End If

            If lTest Then

                For i As Integer = 0 To dt.Rows.Count - 1
                    ' This tests the first row on every pass, which catches a single non-pending
                    ' instruction that the pairwise loop never examined.
                    If dt(0).Status <> "PENDING" Then
                        MessageBox.Show(MYLanguage.Str_StatusMustBePending, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    rdgLinkedType.SelectedIndex = 1
                    rdgLinkedType.Enabled = False

                    Dim drNew As DataRow
                    drNew = DTLNKOrder.NewRow
                    'Header
                    drNew("qFundCode") = dt(i).qFundCode
                    ' The instruction's Unit becomes the row's order principal and is added to the
                    ' running total.
                    drNew("OrderPrincipalAmt") = dt(i).Unit
                    drNew("OrderYield") = dt(i).DCI_Yield
                    drNew("qRepresentativeID") = dt(i).qRepresentativeID
                    drNew("qInstructionID") = dt(i).qInstructionID
                    drNew("Status") = dt(i).Status

                    'Detail
                    drNew("qLnkTrnID") = ""
                    SetClientInfo(dt(i).qFundCode, sClientRegion, sClientType)
                    drNew("ClientRegion") = sClientRegion
                    drNew("ClientType") = sClientType
                    ' "I" marks rows that came from instructions rather than from a loaded order.
                    drNew("Uploaded") = "I"
                    drNew("UploadStatus") = sPending

                    dTotalOrder += dt(i).Unit
                    DTLNKOrder.Rows.Add(drNew)
                Next

                dtpTradeDate.EditValue = dt(0).TradeDate
                cmbCurrencyPair.SetMyValue(dt(0).DCI_CurrencyPair)
                cmbBaseCurr.SetMyValue(dt(0).DCI_BaseCurrency)
                txtAltCurrency.Text = dt(0).DCI_AltCurrency
                calcSpotPrice.Value = dt(0).DCI_SpotRate
                calcStrikePrice.Value = dt(0).DCI_StrikeRate
                ' Pips as in the DCI order load: (strike - spot) * 10000.
                calcPipSpread.Value = (dt(0).DCI_StrikeRate - dt(0).DCI_SpotRate) * 10000
                txtTenor.Text = dt(0).DCI_Tenor
                cmbCP.SetMyValue(dt(0).qCPCode)
                calcPrincipalAmt.Value = dTotalOrder

                gcLNKOrder.DataSource = DTLNKOrder

                ' The basis lookup and veto refresh run only after the rows are bound to the grid.
                GetBasis()
                RefreshVetoCheck()

            Else
                MessageBox.Show(MYLanguage.Str_InvalidSelection, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler asks for it;
            ' otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Vetoes are refreshed first, then each grid row is checked and the first failure returns at
    ''' once with a 1-based row number. Only after every row passes are the total match and a
    ''' positive principal checked.
    ''' </summary>
    Private Function Validation(ByRef r_sErrMsg As String) As Boolean
        Dim lStatus As Boolean = True

        RefreshVetoCheck()
        'check veto
        For i As Integer = 0 To gvLNKOrder.RowCount - 1
            ' A row with a zero amount and a blank fund passes, so empty grid rows do not block
            ' saving.
            If gvLNKOrder.GetRowCellValue(i, gccOrderAmount) <> 0 And gvLNKOrder.GetRowCellValue(i, gccFundCode) = "" Then
                r_sErrMsg = MYLanguage.Str_InvalidFundCode & i + 1
                lStatus = False
                Exit Function
            ElseIf gvLNKOrder.GetRowCellValue(i, gccVeto) = False Then
                r_sErrMsg = "Veto Failed at row " & i + 1
                lStatus = False
                Exit Function
            End If
        Next

        ' CheckTotalOrder also overwrites dTotalOrder with the grid's current sum.
        If Not CheckTotalOrder Then
            r_sErrMsg = MYLanguage.Str_DciPrincipalAmtValidate
            calcPrincipalAmt.BackColor = Color.Red
            calcPrincipalAmt.ForeColor = Color.White
            lStatus = False
        Else
            calcPrincipalAmt.BackColor = System.Drawing.Color.LightGoldenrodYellow
            calcPrincipalAmt.ForeColor = Drawing.Color.Black

            If calcPrincipalAmt.Value <= 0 Then
                r_sErrMsg = MYLanguage.Str_InvalidPrincipalAmt
                calcPrincipalAmt.Focus()
                lStatus = False
            Else
                lStatus = True
            End If
        End If

        Return lStatus
    End Function

    ''' <summary>
    ''' Sums the grid's order amount column into the shared dTotalOrder, replacing any total set
    ''' when the order was loaded.
    ''' </summary>
    Private Function CheckTotalOrder() As Boolean
        Dim status As Boolean = False
        dTotalOrder = 0
        For i As Integer = 0 To gvLNKOrder.RowCount - 1
            dTotalOrder += gvLNKOrder.GetRowCellValue(i, gccOrderAmount)
        Next

        ' Compared to the cent. For example, rows of 20000.20 and 10000.10 match a principal of
        ' 30000.30, and rows one cent short of it do not.
        If Math.Round(dTotalOrder, 2) = Math.Round(calcPrincipalAmt.Value, 2) Then
            status = True
        End If

        Return status
    End Function

    ''' <summary>
    ''' Wholesale-only controls are shown only when bWholeSale is set. The wholesale or regular
    ''' column list is then made visible, with VisibleIndex 0, 1, 2 and so on following the list's
    ''' order. Columns from the other list are not hidden here.
    ''' </summary>
    Private Sub HandleWSAppearance()
        Dim i As Integer = 0
        For Each Ctrl As Object In objWS
            Ctrl.visible = bWholeSale
        Next

        If bWholeSale = True Then
            For Each Ctrl As Object In objWSGrid
                With Ctrl
                    .visible = True
                    .visibleindex = i
                    i = i + 1
                End With
            Next
        Else
            For Each Ctrl As Object In objGrid
                With Ctrl
                    .visible = True
                    .visibleindex = i
                    i = i + 1
                End With
            Next

        End If

    End Sub

End Class
