' Lists linked-note front-office transactions in a grid, returns one chosen order ID to the
' caller, and cancels every transaction of an order while emailing its representative. The
' constructor fixes the wholesale flag and the listing type, which drive captions, visible columns
' and the status choices; Initialize then loads the fund lookup and the first listing.
' GetDCIFoTrnList is the single load path: the trade date, fund and status editors each store
' their value in a field and call it, and it fetches rows, applies the status filter, derives
' display status and spread, and binds the grid. A selection is kept in sOrderID before the form
' closes, and the caller reads it through GetDCIFoTrn.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_UtilityService

Public Class FormLNKFoTrnListing

    ''' <summary>
    ''' Company setting read when the form is built; the constructor's v_bWSFlag argument overwrites
    ''' it before any other code reads it.
    ''' </summary>
    Dim bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    ''' <summary>
    ''' Expected to be O or A; it chooses the status items, the column set and the Select button
    ''' tip.
    ''' </summary>
    Dim sListingType As String
    Dim dtBizDate As Date
    ''' <summary>
    ''' Assigned only by the date editor's EditValueChanged handler; GetDCIFoTrnList does nothing
    ''' while this is still the default Date.
    ''' </summary>
    Dim dtTradeDate As Date
    ''' <summary>
    ''' %% selects the all-funds row that LoadCMB inserts at the top of the lookup.
    ''' </summary>
    Dim sFundCode As String
    ''' <summary>
    ''' Rows currently bound to the grid; each load replaces the table.
    ''' </summary>
    Dim DTDCI As New DsProDevFo.FoLnkPositionTrnDataTable
    Dim DTDCICheck As New DataTable
    ''' <summary>
    ''' Comma-separated status codes from chkCmbStatus, which GetTrnStatus turns into a RowFilter;
    ''' empty until that editor raises a change.
    ''' </summary>
    Dim sStatus As String = ""
    ''' <summary>
    ''' Grid columns that HandleWSAppearance shows or hides together.
    ''' </summary>
    Dim objWS() As Object
    Dim DRDCI As DataRow
    ''' <summary>
    ''' Order ID chosen by Select or a double-click; GetDCIFoTrn hands it to the caller.
    ''' </summary>
    Dim sOrderID As String
    ''' <summary>
    ''' sAll labels the all-funds lookup row; the two captions name the lookup columns and the fund
    ''' line of the email. ApplyUIText sets all three from the wholesale flag.
    ''' </summary>
    Dim sAll As String
    Dim sClientFundCode As String
    Dim sClientFundName As String
    ''' <summary>
    ''' Passed for every date argument when SaveLNKFoTrn marks a transaction cancelled; the string
    ''' is converted to a Date using the current culture.
    ''' </summary>
    Dim dtDefaultDate As Date = "1-Jan-3000"

    ''' <summary>
    ''' The order matters: both fields are set before ApplyUIText and HandleListTypeAppearance read
    ''' them, handlers are attached only after InitializeComponent creates cmbFundCode, and
    ''' Initialize runs last so the first load uses the final column layout.
    ''' </summary>
    Public Sub New(ByVal v_bWSFlag As Boolean, ByVal v_sListingType As String)
        bWSFlag = v_bWSFlag
        sListingType = v_sListingType
        InitializeComponent()
        ApplyUIText()
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        dtBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)

        ' Built after InitializeComponent, because only then do the column objects exist.
        objWS = New Object() {gccProfitCur, gccWSProfit, gccYield, gccOrderYield}
        HandleListTypeAppearance()
        HandleWSAppearance()
        grpDCIList.Visible = False

        Initialize()
    End Sub

    ''' <summary>
    ''' Besides the localized texts, the wholesale branch picks client or fund wording, the all-row
    ''' label and the lookup captions that LoadCMB and HTMLEmailBody reuse later.
    ''' </summary>
    Private Sub ApplyUIText()
        lblStatus.Text = MYLanguage.Lbl_Status
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        btnList.Text = MYLanguage.Stt_List
        btnEdit.Text = MYLanguage.Btn_Select
        btnCancel.Text = MYLanguage.Btn_Cancel

        gccTrnID.Caption = MYLanguage.Col_TranID
        gccBaseCurrency.Caption = MYLanguage.Stt_BaseCurrency
        gccAltCurrency.Caption = MYLanguage.Stt_AlternateCurrency
        gccCP.Caption = MYLanguage.Str_CounterParty
        gccOrderPrincipalAmt.Caption = MYLanguage.Col_PrincipalAmt
        gccPrincipalAmt.Caption = MYLanguage.Col_PrincipalAmt

        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccExpDate.Caption = MYLanguage.Col_ExpiryDate
        gccStartDate.Caption = MYLanguage.Stt_StartDate
        gccMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gccYield.Caption = MYLanguage.Stt_YieldToClient
        gccWSYield.Caption = MYLanguage.Stt_YieldToBank

        gccOrderYield.Caption = MYLanguage.col_OrdYTClient '"Ord YTC%"
        gccOrderWSYield.Caption = MYLanguage.col_OrdYTBank 'Ord YTBnk%"
        gccWSProfit.Caption = MYLanguage.Col_WSProfit

        gccUploaded.Caption = MYLanguage.Col_Status
        gccRemarks.Caption = MYLanguage.Col_Remarks
        gccOrderID.Caption = MYLanguage.Col_GroupID
        gccEmailStatus.Caption = MYLanguage.Col_EmailStatus
        gccCurrMktYield.Caption = MYLanguage.Col_CurrentMktYield
        gccStatus.Caption = MYLanguage.Col_Status
        gccUnderlyingAsset.Caption = MYLanguage.Stt_UnderlyingAsset
        gccStrikePrice.Caption = MYLanguage.Stt_StrikePrice
        gccSpotPrice.Caption = MYLanguage.Stt_SpotPrice & " | Expiry Rate"
        gccSpread.Caption = MYLanguage.Stt_Spread
        gccProfitCur.Caption = MYLanguage.Col_ProfitCurrency
        gccDerType.Caption = MYLanguage.Str_DerivativeType
        gccSettCurrency.Caption = MYLanguage.Col_SettleCurrency
        gccInvAmt.Caption = MYLanguage.Stt_InvAmount
        gccUnderlyingUnit.Caption = MYLanguage.Stt_UnderlyingUnit
        gccLNPrice.Caption = MYLanguage.Stt_LNPrice
        gccExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccTrnCode.Caption = MYLanguage.Col_TranCode
        gccHandlingRate.Caption = "Handling Rate"
        gccHandlingFee.Caption = "Handling Fee"
        gccMaturityMasterID.Caption = "Maturity Master ID"
        gccConvUnderlying.Caption = "Convert"
        gccMaturityProfit.Caption = "Maturity Profit"

        Me.Text = MYLanguage.Hdr_FOLNKList
        grpDCIList.Text = MYLanguage.Hdr_SelectionCriteria

        If bWSFlag = True Then
            lblFundCode.Text = MYLanguage.Lbl_ClientCode
            gccFundCode.Caption = MYLanguage.Stt_ClientCode
            cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_ClientCode, MYLanguage.Stc_ClientCode)
            sAll = "All Client"
            sClientFundCode = MYLanguage.Col_ClientCode
            sClientFundName = MYLanguage.Col_ClientName
        Else
            lblFundCode.Text = MYLanguage.Lbl_FundCode
            gccFundCode.Caption = MYLanguage.Col_FundCode
            cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
            sAll = "All Fund"
            sClientFundCode = MYLanguage.Col_FundCode
            sClientFundName = MYLanguage.Col_FundName
            ' A VisibleIndex of -1 takes the email status column out of view in fund mode.
            gccEmailStatus.VisibleIndex = -1
        End If

        btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Btn_Cancel, MYLanguage.Stc_CancelTransaction)
        dtpTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        chkCmbStatus.SuperTip = GetSuperTips(MYLanguage.Hdr_Status, MYLanguage.Stc_DCIStatus)

        ' The Select tip describes editing for O listings and allocation for any other type.
        If sListingType = "O" Then
            btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Select, MYLanguage.Stc_SelectTrnForEditing)
        Else
            btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Select, MYLanguage.Stc_SelectTrnForAllocate)
        End If


    End Sub

    ''' <summary>
    ''' Resets the criteria to today and all funds, then reloads; btnCancel_Click also calls it
    ''' after a cancellation.
    ''' </summary>
    Private Sub Initialize()
        ' Setting the date can raise dtpTradeDate_EditValueChanged, which is the only place
        ' dtTradeDate is filled. On first construction sFundCode is still Nothing at that point,
        ' so that early load returns at the guard.
        dtpTradeDate.DateTime = Date.Now.Date

        lblInformation.Text = ""
        LoadCMB(cmbFundCode)
        cmbFundCode.Text = "%%"
        ' sFundCode is assigned after the lookup is loaded, so the explicit load below runs with
        ' both guard values set.
        sFundCode = "%%"

        GetDCIFoTrnList()

    End Sub


    Private Sub GetDCIFoTrnList()
        Dim sFilter As String

        ' Both values must be present before anything is fetched; the status filter itself may be
        ' empty.
        If sFundCode Is Nothing Or dtTradeDate = Nothing Then Exit Sub
        sFilter = ""
        sFilter = GetTrnStatus()

        ' The fetch takes no arguments and the filter goes on DefaultView. DTDCI.Rows therefore
        ' still holds every fetched row, so the loop below processes all of them, while the grid
        ' and the total count use the filtered view.
        DTDCI = FendarenServices.RadarDerivativeService.GetLNKFoTrn
        If sFilter <> "" Then
            DTDCI.DefaultView.RowFilter = sFilter
        End If
        ' Display-only columns, added when the typed table lacks them; Spread defaults to 0 for
        ' rows added later.
        If Not DTDCI.Columns.Contains("Status") Then DTDCI.Columns.Add("Status", GetType(String))
        If Not DTDCI.Columns.Contains("Spread") Then
            DTDCI.Columns.Add("Spread", GetType(Double))
            DTDCI.Columns("Spread").DefaultValue = 0
        End If

        ' Maps the Uploaded code to display text; any code other than I, O, F, C or X leaves
        ' Status empty.
        For I As Integer = 0 To DTDCI.Rows.Count - 1
            Dim sStatusRow As String = Trim(DTDCI(I).Uploaded)
            Select Case sStatusRow
                Case "I"
                    DTDCI(I)("Status") = "PENDING"

                ' Queued orders have no executed values yet, so PrincipalAmt, Yield and WSYield
                ' are overwritten with their Order counterparts.
                Case "O"
                    DTDCI(I)("Status") = "IN QUEUE"
                    DTDCI(I)("PrincipalAmt") = DTDCI(I)("OrderPrincipalAmt")
                    DTDCI(I)("Yield") = DTDCI(I)("OrderYield")
                    DTDCI(I)("WSYield") = DTDCI(I)("OrderWSYield")

                Case "F"
                    DTDCI(I)("Status") = "DONE"

                ' Cancelled rows keep executed values and fall back to the order value only where
                ' the executed one is zero. For example, PrincipalAmt 0 with OrderPrincipalAmt
                ' 50000 displays 50000.
                Case "C"
                    DTDCI(I)("Status") = "CANCELLED"
                    If DTDCI(I)("PrincipalAmt") = 0 Then
                        DTDCI(I)("PrincipalAmt") = DTDCI(I)("OrderPrincipalAmt")
                    End If
                    If DTDCI(I)("Yield") = 0 Then
                        DTDCI(I)("Yield") = DTDCI(I)("OrderYield")
                    End If
                    If DTDCI(I)("WSYield") = 0 Then
                        DTDCI(I)("WSYield") = DTDCI(I)("OrderWSYield")
                    End If
                Case "X"
                    DTDCI(I)("Status") = "PROCESS ERROR"
            End Select
            ' Spread in points: a strike of 1.2050 and a spot of 1.2000 give 0.0050 × 10000 = 50.
            DTDCI(I)("Spread") = (DTDCI(I)("StrikePrice") - DTDCI(I)("SpotPrice")) * 10000
        Next
        gcDCIFoTrnList.DataSource = DTDCI
        gvDCIFoTrnList.BestFitColumns()
        gvDCIFoTrnList.ExpandAllGroups()
        ' The count comes from DefaultView, so it reflects the status filter.
        lblInformation.Text = MYLanguage.Str_TotalRecords & ": " & DTDCI.DefaultView.Count
    End Sub

    ''' <summary>
    ''' Chains one equality per code with Or, trimming each code. For example, "O, C" gives
    ''' "Uploaded = 'O'  Or Uploaded = 'C' ". An empty sStatus splits into one empty item and yields
    ''' "Uploaded = '' ", which is not empty, so GetDCIFoTrnList still applies it.
    ''' </summary>
    Private Function GetTrnStatus() As String
        Dim aStatusList() As String
        Dim I As Integer
        Dim sFilter As String = ""

        aStatusList = sStatus.Split(",")
        For I = 0 To aStatusList.Length - 1
            If I = 0 Then
                sFilter = "Uploaded = '" & Trim(aStatusList(I).ToString) & "' "
            Else
                sFilter = sFilter & " Or Uploaded = '" & Trim(aStatusList(I).ToString) & "' "
            End If
        Next

        sFilter = sFilter
        Return sFilter
    End Function

    ''' <summary>
    ''' This handler closes with the focused order ID and, like gvDCIFoTrnList_DoubleClick, skips
    ''' "LM" rows.
    ''' </summary>
    Private Sub gcDCIFoTrnList_DoubleClick(sender As Object, e As EventArgs) Handles gcDCIFoTrnList.DoubleClick
        Try
            ' The exit happens silently, with no message box.
            If gvDCIFoTrnList.GetFocusedRowCellValue(gccTrnCode) = "LM" Then Exit Sub

            sOrderID = gvDCIFoTrnList.GetFocusedRowCellValue(gccOrderID)
            Me.Close()
        Catch ex As Exception
            ' HandleException returns True when PresentationPolicy asks for a rethrow; otherwise
            ' the exception is absorbed and the form stays open. Every handler below uses the same
            ' pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Called by the owner after the form closes. The result is Nothing when no row was chosen,
    ''' because btnCancel_Click works with its own local sOrderID and never sets this field.
    ''' </summary>
    Public Sub GetDCIFoTrn(ByRef r_sOrderID As String)
        r_sOrderID = sOrderID
    End Sub

    ''' <summary>
    ''' Rebuilds the status items with each one checked. O is always present. O listings add C and
    ''' hide the executed-value columns; A listings add F, C and X and hide the Order columns. Any
    ''' other type keeps only O and every column.
    ''' </summary>
    Private Sub HandleListTypeAppearance()
        chkCmbStatus.Properties.Items.Clear()
        chkCmbStatus.Properties.Items.Add("O", "O - IN QUEUE", CheckState.Checked, True)
        Select Case sListingType
            Case "O"
                gccStartDate.Visible = False
                gccMaturityDate.Visible = False
                gccPrincipalAmt.Visible = False
                gccExpDate.Visible = False
                gccYield.Visible = False
                gccWSYield.Visible = False
                gccWSProfit.Visible = False
                chkCmbStatus.Properties.Items.Add("C", "C - CANCELLED", CheckState.Checked, True)

            Case "A"
                gccOrderPrincipalAmt.Visible = False
                gccOrderYield.Visible = False
                gccOrderWSYield.Visible = False
                chkCmbStatus.Properties.Items.Add("F", "F - DONE", CheckState.Checked, True)
                chkCmbStatus.Properties.Items.Add("C", "C - CANCELLED", CheckState.Checked, True)
                chkCmbStatus.Properties.Items.Add("X", "X - PROCESS ERROR", CheckState.Checked, True)
        End Select
    End Sub

    ''' <summary>
    ''' Mails the representative of one transaction and records the result; if the ID returns no
    ''' row, nothing happens.
    ''' </summary>
    Private Sub SendEmail(ByVal v_sType As String, ByVal v_sTrnID As String, ByRef r_sMsg As String, ByRef r_sStatus As String)
        Dim DTFoTrn As New DsProDevFo.FoLnkPositionTrnDataTable
        Dim sTo As String
        Dim sSubject As String

        DTFoTrn = FendarenServices.RadarDerivativeService.GetLNKFoTrnByTrnID(v_sTrnID)
        If DTFoTrn.Rows.Count > 0 Then
            sTo = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", DTFoTrn(0).qRepresentativeID, "")
            ' The subject is the representative name plus " - DCI - " and a word for the type; an
            ' unknown type leaves the subject ending at the dash.
            sSubject = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", DTFoTrn(0).qRepresentativeID, "") & " - DCI - "

            Select Case v_sType
                Case "OR" : sSubject = sSubject & "Order Received"
                Case "TD" : sSubject = sSubject & "Done"
                Case "ND" : sSubject = sSubject & "Not Done"
                Case "C" : sSubject = sSubject & "Cancelled"
            End Select
            ModClientUtility.SendMail(sTo, sSubject, HTMLEmailBody(DTFoTrn))
            ' These steps run only after SendMail returns. If SendMail throws, both ByRef outputs
            ' and the stored EmailStatus stay unchanged.
            r_sStatus = "SENT"
            DTFoTrn(0).EmailStatus = r_sStatus
            r_sMsg = MYLanguage.Col_EmailStatus & ": " & MYLanguage.Str_Sent

            FendarenServices.RadarDerivativeService.UpdateFOLNKTran(DTFoTrn)
        End If
    End Sub

    ''' <summary>
    ''' Builds the body from the first row only, and shows the Order amounts and yields rather than
    ''' the executed ones.
    ''' </summary>
    Private Function HTMLEmailBody(ByVal v_DT As DsProDevFo.FoLnkPositionTrnDataTable) As String
        Dim sRep As String = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", v_DT(0).qRepresentativeID, "")
        Dim sFund As String = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", v_DT(0).qFundCode, "")
        Dim sCP As String = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", v_DT(0).qCPCode, "")
        Dim sKeyIn As String = FendarenServices.UtilityService.GetDesc("LastName", "_User", "U_ID", v_DT(0).KeyInBy, "")
        ' Falls back to the raw KeyInBy when the user lookup gives a blank last name.
        Dim sDealerCode As String = IIf(Trim(sKeyIn) = "", v_DT(0).KeyInBy, Trim(sKeyIn))

        Dim sClientRegion As String = ""
        Dim sClientType As String = ""
        SetClientInfo(v_DT(0).qFundCode, sClientRegion, sClientType)

        With MYLanguage
            ' OrderPrincipalAmt 1234.567 prints as 1,234.57 under a culture that groups with
            ' commas, and OrderYield 0.0525 prints as 5.25%. The fund line uses sClientFundName,
            ' so its caption follows the wholesale flag.
            HTMLEmailBody = "<html><body>" & _
                            "<font face=calibiri size=3>" & _
                            .Lbl_Dealer & " " & sDealerCode & "<br>" & _
                            .Lbl_TradeDate & " " & v_DT(0).TradeDate & "<br>" & _
                            .Lbl_PCM & " " & sRep & "<br>" & _
                            sClientFundName & " " & sFund & "<br>" & _
                            .Lbl_ClientType & " " & sClientType & "<br>" & _
                            .Lbl_ClientRegion & " " & sClientRegion & "<br>" & _
                            .Lbl_TransactionID & " " & v_DT(0).qLnkTrnID & "<br>" & _
                            .Lbl_PrincipalAmount & " " & v_DT(0).BaseCurrency & " " & FormatNumber(Math.Round(v_DT(0).OrderPrincipalAmt, 2), 2) & "<br>" & _
                            .Lbl_CurrencyPair & v_DT(0).qCurrencyPair & "<br>" & _
                            .Lbl_BaseCurrency & " " & v_DT(0).BaseCurrency & "<br>" & _
                            .Lbl_AlternateCurrency & " " & v_DT(0).AltCurrency & "<br>" & _
                            .Lbl_SpotRate & " " & v_DT(0).SpotPrice & "<br>" & _
                            .Lbl_StrikeRate & " " & v_DT(0).StrikePrice & "<br>" & _
                            .Lbl_TenorDays & " " & v_DT(0).Tenor & "<br>" & _
                            .Lbl_YieldToClient & " " & v_DT(0).OrderYield * 100 & "%<br>" & _
                            .Lbl_YieldToBank & " " & v_DT(0).OrderWSYield * 100 & "%<br>" & _
                            .Lbl_CounterParty & " " & sCP & "<br>" & _
                            .Lbl_Remarks & " " & v_DT(0).Remarks & "<br>" & _
                            "</font>" & _
                            "</body></html>"
        End With
    End Function

    ''' <summary>
    ''' Reads the ClientRegion and ClientType attributes in the FUND group for the fund, and shows a
    ''' result of "0" as N/A.
    ''' </summary>
    Private Sub SetClientInfo(ByVal v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")
        If r_sClientRegion = "0" Then r_sClientRegion = "N/A"
        If r_sClientType = "0" Then r_sClientType = "N/A"
    End Sub

    ''' <summary>
    ''' objWS is an Object array, so .visible is resolved at run time; every column in it follows
    ''' bWSFlag.
    ''' </summary>
    Private Sub HandleWSAppearance()
        For Each col2 In objWS
            col2.visible = bWSFlag
        Next
    End Sub

    ''' <summary>
    ''' Detaches the grid before reloading it with the current criteria.
    ''' </summary>
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            gcDCIFoTrnList.DataSource = Nothing
            GetDCIFoTrnList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only cmbFundCode is handled, matched by control name regardless of case; any other control
    ''' is left unchanged. Funds come from the company list, restricted to those the current user is
    ''' allowed to see, and single quotes are doubled inside the SQL literals.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim DT As dsSDFGeneral.GeneralLookUpDataTable
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                DT = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", Replace(CStr(g_CurrentCompanyID), "'", "''")), v_sKey, _
                                    " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing)
                ' In VB a string compared with Nothing is also True for "". A missing or empty key
                ' therefore adds the %% row, which Initialize selects, while a typed key narrows
                ' the list without it.
                If v_sKey = Nothing Then
                    Dim DR As dsSDFGeneral.GeneralLookUpRow = DT.NewGeneralLookUpRow
                    DR("qFundCode") = "%%"
                    DR("FundName") = sAll
                    DT.Rows.InsertAt(DR, 0)
                End If
                SetCMB(v_ObjCmb, DT, "qFundCode|FundName", sClientFundCode & "|" & sClientFundName, "100|250", 0, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Reloads the whole list on every button press, so the popup reflects current data.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            LoadCMB(sender)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Raised for text that is not in the list: the lookup is reloaded, filtered by that text, and
    ''' reopened. Empty text does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            dtTradeDate = dtpTradeDate.EditValue
            GetDCIFoTrnList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            ' If EditValue is Nothing, sFundCode becomes Nothing and the load guard returns early.
            sFundCode = cmbFundCode.EditValue
            GetDCIFoTrnList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkCmbStatus_EditValueChanged(sender As Object, e As EventArgs) Handles chkCmbStatus.EditValueChanged
        Try
            ' Expected to be comma-separated codes such as "O, C", which GetTrnStatus splits and
            ' trims.
            sStatus = chkCmbStatus.EditValue
            GetDCIFoTrnList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try

            ' LM rows are refused with a message. Any other row stores its order ID, and the form
            ' closes so the caller can read it.
            If gvDCIFoTrnList.GetFocusedRowCellValue(gccTrnCode) = "LM" Then 'cannot edit maturity transaction
                MessageBox.Show("System does not allow editing of maturity transactions. Please cancel the current record and re-enter the maturity details.", "Edit Linked Note", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            sOrderID = gvDCIFoTrnList.GetFocusedRowCellValue(gccOrderID)
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            ' This local shadows the field, so a cancelled order never becomes the form's result.
            ' When no row has focus it is Nothing, and nothing happens.
            Dim sOrderID As String = gvDCIFoTrnList.GetFocusedRowCellValue(gccOrderID)
            If sOrderID Is Nothing Then Exit Sub
            If MessageBox.Show(MYLanguage.Str_ConfirmCancelOrder & " - " & sOrderID, MYLanguage.Stt_StockCancellation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

            Dim sRTN As String = "", sMsg As String = ""

            Dim DTGroupDCIList As New DsProDevFo.FoLnkPositionTrnDataTable

            DTGroupDCIList = FendarenServices.RadarDerivativeService.GetLNKFoTrnByOrderID(sOrderID)
            If DTGroupDCIList.Rows.Count > 0 Then
                Dim nLast As Double = 0
                ' Asks for one last-done price for the whole order. The value divided by 100 goes
                ' to every save, so 150 becomes 1.5.
                Dim FCP As New FormInstructionLastDonePrice
                FCP.ProductType = "DCI"
                FCP.ShowDialog()
                nLast = FCP.Get_Result
                FCP.Dispose()
                For I As Integer = 0 To DTGroupDCIList.Rows.Count - 1
                    With gvDCIFoTrnList
                        ' Marks each transaction of the order with status C, passing empty
                        ' strings, zeros and dtDefaultDate for everything else. An email is sent
                        ' only when the save returns True and the row has a representative.
                        If FendarenServices.RadarDerivativeService.SaveLNKFoTrn(DTGroupDCIList(I).qLnkTrnID, DTGroupDCIList(I).qLnkOrderID, "", "", "", "", dtDefaultDate, dtDefaultDate, dtDefaultDate, dtDefaultDate, dtDefaultDate, 0, 0, 0, 0, 0, 0, 0, 0, 0, "", "", "", "C", nLast / 100, "", "", "", "", "", 0, "", 0, "", "", "", 0, 0, 0, 0, False, 0, 0, "") Then
                            If DTGroupDCIList(I).qRepresentativeID <> "" Then
                                SendEmail("C", DTGroupDCIList(I).qLnkTrnID, sRTN, sMsg)
                            End If
                        End If
                    End With
                Next
                ' Shown after the loop even when some saves returned False; Initialize then resets
                ' the date and fund and reloads the list.
                MessageBox.Show(MYLanguage.Str_OrderCancelled, MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Initialize()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same LM rule and the same result handling as btnEdit_Click, for double-clicks on
    ''' the view.
    ''' </summary>
    Private Sub gvDCIFoTrnList_DoubleClick(sender As Object, e As EventArgs) Handles gvDCIFoTrnList.DoubleClick
        Try
            If gvDCIFoTrnList.GetFocusedRowCellValue(gccTrnCode) = "LM" Then 'cannot edit maturity transaction
                MessageBox.Show("System does not allow editing of maturity transactions. Please cancel the current record and re-enter the maturity details.", "Edit Linked Note", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            sOrderID = gvDCIFoTrnList.GetFocusedRowCellValue(gccOrderID)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
