' A lookup form that lists equity-product transaction rows that are neither settled nor reversed,
' from a chosen trade date onward, and lets the user pick one of them. The constructor attaches
' the fund and stock combos to shared handlers, which fill each list on demand through LoadCMB.
' The Load event resets the filters to the back-office business date. The List button builds one
' condition string, fetches the rows into DTUTF and binds them to the grid. Double-clicking a row
' narrows DTUTF's default view to that row and closes the form, so the caller should read
' ReturnSelectedTran after the form closes.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls
Public Class FormUTFTrnListing
    ''' <summary>
    ''' Shared by the listing, the row double-click and ReturnSelectedTran. It starts as an empty
    ''' table, so closing the form before listing returns an empty result rather than Nothing.
    ''' </summary>
    Dim DTUTF As New DataTable
    ''' <summary>
    ''' Fetched once, when the form instance is created, and reused by every Init.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Clearing both data sources means each lookup list is fetched again the next time its combo
    ''' needs it.
    ''' </summary>
    Sub Init() 'Init for the Loading of dropdown and form display refresh
        Try
            dtpTradeDate.DateTime = dtBoBizDate
            cmbFundCode.Properties.DataSource = Nothing
            cmbStockCode.Properties.DataSource = Nothing
            cmbFundCode.EditValue = ""
            cmbStockCode.EditValue = ""
            cmbTranCode.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub FormUTFTrnListing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing)
        ' The control name is upper-cased, so the match ignores case; a control with any other
        ' name loads nothing.
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, v_sCriteria, Nothing, MYLanguage.Col_FundCode + "|" + MYLanguage.Col_FundName, Nothing, 0, 0)
            Case "CMBSTOCKCODE"
                ' Len returns 0 for Nothing or "", so an extra criteria string is joined only when
                ' one is given.
                If Len(v_sCriteria) Then
                    v_sCriteria = v_sCriteria + " And " 'Concatenating case union with the equity trade filter
                End If
                ' With no extra criteria this becomes Nothing + the fixed filter, which is just
                ' the fixed filter; with criteria "X" it becomes "X And Inactive = 0 AND UnitTrust
                ' = 'UT'".
                ModClientUtility.QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, v_sCriteria + "Inactive = 0 AND UnitTrust = 'UT'", Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads and opens the list; any other button kind does
            ' nothing here.
            Select Case e.Button.Kind
                Case ButtonPredefines.Ellipsis
                    ' No key is passed, so the whole list is loaded; sender is an Object, so
                    ' ShowPopup is a late-bound call resolved at run time.
                    LoadCMB(sender)
                    sender.ShowPopup()
                Case Else
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the typed text is not in the list: the list is reloaded with that text as the
    ''' key, then opened.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        'Global Text
        GcUTFTrnListing.Text = MYLanguage.Str_TransactionListing
        'Form Header Text Load()
        Me.Text = MYLanguage.Hdr_UTFTrnList
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblTranType.Text = MYLanguage.Lbl_TransactionType
        btnList.Text = MYLanguage.Btn_List
        btnCancel.Text = MYLanguage.Btn_Cancel
        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColEvtTrxID.Caption = MYLanguage.Col_TransactionID
        gvColTranCode.Caption = MYLanguage.Col_TranCode
        gvColQuantity.Caption = MYLanguage.Col_UnitFaceValue
        gvColTranPrice.Caption = MYLanguage.Col_Price
        gvColNetProceed.Caption = MYLanguage.Col_SCNetProceed
        gvColCPCode.Caption = MYLanguage.Col_CounterPartyCode
        gvColTradeDate.Caption = MYLanguage.Col_TradeDate
        gvColPayDate.Caption = MYLanguage.Col_PayDate
        gvColAccDate.Caption = MYLanguage.Col_AccDate
        gvColExchgRate.Caption = MYLanguage.Col_ExchangeRate

        'Command Buttons 
        btnList.SuperTip = MODClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnCancel.SuperTip = MODClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)
    End Sub

    ''' <summary>
    ''' Maps a stored code to a combo item, the reverse of GetTrnCode. The edit value is blanked
    ''' first so an unmatched code leaves the combo empty.
    ''' </summary>
    Private Sub SetTrnCode(v_sTrnCode As Object)
        Me.cmbTranCode.EditValue = "" 'Assign Blank ""
        Select Case v_sTrnCode
            Case "UP" 'Caution UP is a Combination further filter will be applied based on ABS(Quantity)<0 --> Purchase , =>0 --> Subscription
                Me.cmbTranCode.SelectedItem = "Purchase"
            Case "US"
                Me.cmbTranCode.SelectedItem = "Sale"
            Case Else
                Me.cmbTranCode.SelectedItem = ""
        End Select
    End Sub

    ''' <summary>
    ''' Reads the combo's displayed text; any text other than the two known items gives "", which
    ''' btnList treats as no type filter.
    ''' </summary>
    Private Function GetTrnCode() As String
        Select Case Me.cmbTranCode.Text
            Case "Purchase"
                GetTrnCode = "UP"
            Case "Sale"
                GetTrnCode = "US"
            Case Else
                GetTrnCode = ""
        End Select
    End Function

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Dim strListFld As String, strFundCond As String, strStockCond As String
        Dim strCondition As String, strUnionCondition As String

        'For utf listing, the combination filtering is different from the bond equity trading
        '------------------------------------------------------------------------------------
        '1) Purchase  -> the input Qty < 0 
        '2) Subscription  -> the input Qty >=0
        '3) Redemption  -> the input Qty <0 
        '4) Sale   -> the input Qty >=0 
        '------------------------------------------------------------------------------------
        Try
            strListFld = "qTrnCode|qEventTrxID|qFundCode|qStockCode|qCPCode|CustodianCode|UnitFaceValue|TranPrice|WSPrice|WSProfit|WSSettledValue|SCGrossProceed|SCNetProceed|MarriedDeal"
            strListFld = strListFld & "|TradeDate|PayDate|AccDate|BrokerageFee|ClearingFee|StampDuty|OtherFee|VAT|GSTRevCharge|CustodianFeeCC|SettCurrency|ExchgRateSF"
            strFundCond = "" : strStockCond = ""
            ' Default type filter when no type is chosen: both codes are kept.
            strUnionCondition = " And qTrnCode In ('UP','US') "
            ' The date is written into the condition as literal text in day-month
            ' name-two-digit-year form.
            strCondition = " TradeDate>='" & Format(Me.dtpTradeDate.EditValue, "dd-MMM-yy") & "' And SettFlag=0 And ReversalFlag=0 And qProductType='EQT' "
            ' Choosing "Sale", for example, replaces the default with " And qTrnCode='US' ".
            If GetTrnCode() <> "" Then strUnionCondition = " And qTrnCode='" & GetTrnCode() & "' " 'If <> Blank then Filter, otherwise All
            ' Appending "" turns a Nothing edit value into "", and single quotes are doubled, so a
            ' code O'K is sent as 'O''K'.
            If Me.cmbFundCode.EditValue <> "" Then strFundCond = " And qFundCode='" & Replace(Me.cmbFundCode.EditValue & "", "'", "''") & "' " 'If <> Blank then Filter, otherwise All
            If Me.cmbStockCode.EditValue <> "" Then strStockCond = " And qStockCode='" & Replace(Me.cmbStockCode.EditValue & "", "'", "''") & "' " 'If <> Blank then Filter, otherwise All
            DTUTF = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' Every optional piece starts with " And ", so they can be appended to the base
            ' condition in any combination. Rows come back sorted by AccDate and replace the table
            ' created on the line above.
            DTUTF = FendarenServices.UtilityService.GetLookUpData(strListFld, "BoAAAPositionTrn", Nothing, strCondition & strFundCond & strStockCond & strUnionCondition, Nothing, "AccDate")
            Me.gcUTFDeal.DataSource = DTUTF
            ' A message is shown in both cases, so the user always gets feedback after listing.
            If DTUTF.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NoRecordFound, MYLanguage.Hdr_Done)
            Else
                MessageBox.Show(MYLanguage.Str_RecordFound, MYLanguage.Hdr_Done)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            ' Setting DTUTF to Nothing makes ReturnSelectedTran return Nothing, which is how the
            ' caller can tell that the user cancelled.
            DTUTF = Nothing
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub grdMst_DoubleClick(sender As Object, e As EventArgs) Handles gcUTFDeal.DoubleClick
        Try
            Dim EventRef As String, FundCode As String, StockCode As String, TradeDate As Date
            ' The key columns are read from the focused row, only when at least one row is
            ' selected.
            If gvUTFDeal.SelectedRowsCount > 0 Then
                EventRef = gvUTFDeal.GetFocusedRowCellValue("qEventTrxID")
                FundCode = gvUTFDeal.GetFocusedRowCellValue("qFundCode")
                StockCode = gvUTFDeal.GetFocusedRowCellValue("qStockCode")
                TradeDate = gvUTFDeal.GetFocusedRowCellValue("TradeDate")
                ' The filter on the four columns narrows the default view to the chosen row.
                ' TradeDate is compared through its string form. The form closes with the filter
                ' still in place for the caller.
                DTUTF.DefaultView.RowFilter = "qEventTrxID ='" & EventRef & "' and qFundCode ='" & Replace(FundCode & "", "'", "''") & "' and qStockCode ='" & Replace(StockCode & "", "'", "''") & "' and TradeDate ='" & TradeDate & "'"
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' ToTable copies only the rows that pass the current RowFilter. If the user listed rows but
    ''' never double-clicked, every listed row is returned.
    ''' </summary>
    Function ReturnSelectedTran() As DataTable
        Dim dt As New DataTable
        If DTUTF Is Nothing Then
            ReturnSelectedTran = Nothing
        Else
            ReturnSelectedTran = DTUTF.DefaultView.ToTable
        End If
    End Function
End Class
