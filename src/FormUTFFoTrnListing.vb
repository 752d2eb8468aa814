' Shows a grid of unit trust orders fetched from the RadarUTF service and lets the user pick one
' order or cancel trades. The constructor stores the counterparty, account type and transaction
' type filters. HandleGridCol then turns the listing type into an uploaded-status flag, and
' GetUTFFoListing sends that flag with the filters to load the grid, so those two calls must stay
' in that order. A double-click or Edit copies the focused row into form-level fields and closes
' the form, and GetUTFFoOrderID hands those fields back. For switch orders in listing "A", the
' double-click also finds the opposite UI/UO leg of the same order and group, so both legs are
' returned.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral

Public Class FormUTFFoTrnListing
#Region "Declaration"
    Dim sListingType As String 'O:Order Pending Approval Listing, A:All Orders Pending Download
    Dim sCPCode As String
    Dim sAccType As String
    Dim sTrnType As String
    ''' <summary>
    ''' Evaluated once when the form is created, before the constructor body runs; it becomes the
    ''' value date for a switch leg that has no matching row.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Set only by HandleGridCol, so it is still Nothing when it reaches the service for any
    ''' listing type other than O, A or F.
    ''' </summary>
    Dim sUploadedFlag As String
    ''' <summary>
    ''' Stays Nothing until a double-click or Edit reads an order ID; both handlers close the form
    ''' only once it is set.
    ''' </summary>
    Dim sOrderID As String
    Dim sStockCode As String
    Dim sStockName As String
    Dim sTrnGroup As String
    Dim sSelCPCode As String
    Dim dtValueDate As Date

    'for switch pass value
    Dim sStockCode_UI As String
    ''' <summary>
    ''' The UI-leg counterparts of the fields above; they are filled only when a double-click
    ''' recognises a matched switch pair, and cleared otherwise.
    ''' </summary>
    Dim sStockName_UI As String
    Dim sTrnGroup_UI As String
    Dim dtValueDate_UI As Date

    ''' <summary>
    ''' Re-entry guard for gvUTFFO_SelectionChanged: the SelectRow and UnselectRow calls there raise
    ''' SelectionChanged again, and this flag makes those nested events do nothing.
    ''' </summary>
    Dim bSelect As Boolean = True
    ''' <summary>
    ''' True only after a double-click on a switch order whose UI and UO row counts match; the Else
    ''' branch of the double-click and the unmatched switch path reset it to False.
    ''' </summary>
    Dim bMatchSwitchPair As Boolean = False
#End Region
    'O: Order level Listing, A: All Orders list down, F: Matched / Rejected
    Public Sub New(ByVal v_sListingType As String, Optional ByVal v_sCPCode As String = "%%", Optional ByVal v_sAccType As String = "%%", Optional ByVal v_sTrnType As String = "%%")
        sListingType = v_sListingType
        sCPCode = v_sCPCode
        sAccType = v_sAccType
        sTrnType = v_sTrnType

        'MY PREPARE
        Call InitializeComponent()
        ' "%%" is the value this form uses for "all", as in the All Funds row added by LoadCMB.
        ' HandleGridCol must run before GetUTFFoListing because it sets sUploadedFlag, which the
        ' listing sends to the service.
        Call ApplyUIText()
        Call Initialise()
        Call HandleGridCol()
        Call GetUTFFoListing()
    End Sub

    ''' <summary>
    ''' Runs at construction and again before the reload that follows a cancel, so the grid never
    ''' shows stale rows while the service call runs.
    ''' </summary>
    Private Sub Initialise()
        gcUTFFO.DataSource = Nothing
        gvUTFFO.BestFitColumns()
    End Sub
    Private Sub ApplyUIText()
        Dim MyL As Class_EN_US = MYLanguage
        gccFundCode.Caption = MyL.Col_FundCode
        gccStockCode.Caption = MyL.Col_StockCode
        gccTrnCode.Caption = MyL.Col_TranCode
        gccTradeDate.Caption = MyL.Col_TradeDate
        gccValueDate.Caption = MyL.Col_ValueDate
        gccOrderUnit.Caption = MyL.Col_OrderUnit
        gccOrderProceed.Caption = MyL.Col_OrderAmount
        gccTranPrice.Caption = MyL.Col_TranPrice
        ' These three captions are fixed English text rather than entries from the language class.
        gccTranUnit.Caption = "Tran Unit"
        gccTranProceed.Caption = MyL.Col_Proceed
        gccUploaded.Caption = MyL.Col_Uploaded
        gccRemarks.Caption = MyL.Col_Remarks
        gccUTFTrnID.Caption = MyL.Col_TransactionID
        gccUTFOrderID.Caption = MyL.Col_OrderID
        gccTrnType.Caption = "Tran Type"
        gccStatus.Caption = "Status"
        gccCPCode.Caption = MyL.Col_CounterPartyCode

        btnCancel.Text = MyL.Btn_Cancel
        btnEdit.Text = MyL.Btn_Edit


        Me.Text = "Unit Trust Transaction Listing"
        btnCancel.SuperTip = ModClientUtility.GetSuperTips("Cancel Trade", "Click to Cancel Trade")
        btnEdit.SuperTip = ModClientUtility.GetSuperTips(MyL.Stt_Edit, MyL.Stc_Edit)

        MyL = Nothing
    End Sub
    Private Sub HandleGridCol()
        ' A VisibleIndex of -1 hides a column, so listing "O" shows only order amounts. The flags
        ' ask for pending "N", approved "A|AA" or matched/rejected "F|X" rows, using the codes in
        ' GetStatusDesc. A listing type outside these three leaves the Cancel button and
        ' MultiSelect at their designer settings.
        Select Case sListingType
            Case "O"
                gccTranUnit.VisibleIndex = -1
                gccTranProceed.VisibleIndex = -1
                sUploadedFlag = "N"
                btnCancel.Visible = False
                gvUTFFO.OptionsSelection.MultiSelect = False

            Case "A"
                sUploadedFlag = "A|AA"
                btnCancel.Visible = False
                gvUTFFO.OptionsSelection.MultiSelect = False

            Case "F"
                sUploadedFlag = "F|X"
                btnCancel.Visible = False
                gvUTFFO.OptionsSelection.MultiSelect = False
        End Select
    End Sub
    ''' <summary>
    ''' Returns whatever the last double-click or Edit stored. If neither ran, the order ID is
    ''' Nothing and the dates keep their defaults. The _UI outputs hold the UI leg only when
    ''' r_bMatchSwitchPair comes back True.
    ''' </summary>
    Public Sub GetUTFFoOrderID(ByRef r_sOrderID As String, ByRef r_sStockCode As String, ByRef r_sTrnGroup As String, ByRef r_sCPCode As String, ByRef r_dtValueDate As Date, ByRef r_sStockName As String, Optional ByRef r_bMatchSwitchPair As Boolean = False, Optional ByRef r_sStockCode_UI As String = "", Optional ByRef r_sTrnGroup_UI As String = "", Optional ByRef r_dtValueDate_UI As Date = Nothing, Optional ByRef r_sStockName_UI As String = "")
        r_sOrderID = sOrderID
        r_sStockCode = sStockCode
        r_sStockName = sStockName
        r_sTrnGroup = sTrnGroup
        r_sCPCode = sSelCPCode
        r_dtValueDate = dtValueDate
        r_bMatchSwitchPair = bMatchSwitchPair
        r_sStockCode_UI = sStockCode_UI
        r_sStockName_UI = sStockName_UI
        r_sTrnGroup_UI = sTrnGroup_UI
        r_dtValueDate_UI = dtValueDate_UI
    End Sub
    Private Function GetStatusDesc(ByVal v_sUploaded As String) As String
        ' The input is trimmed first, so a padded code such as "AB " still matches. "U" and "T"
        ' both map to "Processed", and any unknown or empty code gives an empty string.
        Select Case Trim(v_sUploaded)
            Case "N" : Return "Pending"
            Case "U" : Return "Processed"
            Case "A" : Return "Approved"
            Case "X" : Return "Rejected"
            Case "C" : Return "Cancelled"
            Case "AB" : Return "Breached - Pending Approval"
            Case "AA" : Return "Breached - Approved"
            Case "AX" : Return "Breached - Rejected"
            Case "F" : Return "Matched"
            Case "T" : Return "Processed"
            Case Else : Return ""
        End Select
    End Function
    Private Sub GetUTFFoListing()
        Try
            'For Pending list
            gcUTFFO.DataSource = Nothing
            Dim rdt_OrderData As RS_RadarUTF.DsProUTFFo.spUTFFoListingDataTable = New RS_RadarUTF.DsProUTFFo.spUTFFoListingDataTable
            Dim dt_OrderData As DataTable = New DataTable

            ' The transaction type is upper-cased before it is sent, so the default "%%" passes
            ' through unchanged.
            rdt_OrderData = FendarenServices.RadarUTFService.GetUTFFOListing(sCPCode, sAccType, sTrnType.ToString.ToUpper, sUploadedFlag)

            ' These columns are added empty when the service result lacks them. That lets the grid
            ' columns and the by-name reads in the double-click handler (for example "TrnGroup")
            ' find a column, though their values are then DBNull.
            If Not rdt_OrderData.Columns.Contains("AccType") Then
                rdt_OrderData.Columns.Add("AccType", GetType(String))
            End If
            If Not rdt_OrderData.Columns.Contains("TrnGroup") Then
                rdt_OrderData.Columns.Add("TrnGroup", GetType(String))
            End If
            If Not rdt_OrderData.Columns.Contains("TrnDesc") Then
                rdt_OrderData.Columns.Add("TrnDesc", GetType(String))
            End If
            If Not rdt_OrderData.Columns.Contains("Status") Then
                rdt_OrderData.Columns.Add("Status", GetType(String))
            End If

            If sListingType = "A" Then
                rdt_OrderData.DefaultView.RowFilter = "qUTFOrderID <> ''"
            End If

            ' ToTable copies only the rows the filter lets through into a new DataTable. The
            ' grid's DataSource is therefore a plain DataTable that IsUIUOMatched and the
            ' double-click handler can TryCast and query with Select.
            dt_OrderData = rdt_OrderData.DefaultView.ToTable

            gcUTFFO.DataSource = dt_OrderData

            gvUTFFO.ExpandAllGroups()

            gvUTFFO.BestFitColumns()

        Catch ex As Exception
            ' Under the Enterprise Library policy, a True return means the exception should be
            ' rethrown. Otherwise it is treated as handled and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Decides whether a switch order has as many rows of this leg as of the opposite leg, across
    ''' the groups in which this leg appears. Example: order 100 has UO rows in groups G1 and G2 and
    ''' a UI row only in G1. Called for UO, that gives countThis 2 and countPair 1, so the result is
    ''' False. With a UI row in each group it is 2 = 2, so True. Codes other than UI and UO, and an
    ''' unset DataSource, give False.
    ''' </summary>
    Private Function IsUIUOMatched(ByVal v_sOrderID As String, ByVal v_sTrnCode As String) As Boolean
        Dim sPair As String = ""
        Dim dt As DataTable = TryCast(gcUTFFO.DataSource, DataTable)
        If dt Is Nothing Then Return False

        ' 1 Determine Pair Code
        If v_sTrnCode = "UI" Then
            sPair = "UO"
        ElseIf v_sTrnCode = "UO" Then
            sPair = "UI"
        Else
            Return False
        End If

        ' 2 Find matching rows at group level
        Dim rows As DataRow() = dt.Select(
        "qUTFOrderID = '" & v_sOrderID & "' AND qTrnCode = '" & v_sTrnCode & "'")

        If rows.Length = 0 Then Return False

        ' 3 Extract distinct qUTFGroupID groups
        Dim lstGroupID As List(Of String) = rows.Select(Function(r) r("qUTFGroupID").ToString()).Distinct().ToList()

        Dim countThis As Integer = 0
        Dim countPair As Integer = 0

        For Each gid In lstGroupID
            Dim rowsThis As DataRow() =
            dt.Select("qUTFOrderID = '" & v_sOrderID & "' AND qTrnCode = '" & v_sTrnCode & "' AND qUTFGroupID = '" & gid & "'")

            Dim rowsPair As DataRow() =
            dt.Select("qUTFOrderID = '" & v_sOrderID & "' AND qTrnCode = '" & sPair & "' AND qUTFGroupID = '" & gid & "'")

            countThis += rowsThis.Length
            countPair += rowsPair.Length
        Next

        ' 4 Count compare
        Return (countThis = countPair AndAlso countThis > 0)

    End Function

    ''' <summary>
    ''' Only a control whose name upper-cases to CMBFUNDCODE is handled; any other name does
    ''' nothing. The lookup is limited to active funds of the current company that the current user
    ''' may see, and single quotes in the user ID are doubled inside the SQL text. With no key, an
    ''' "All Funds" row with code "%%" is put first.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)

            Case "CMBFUNDCODE"

                Dim dtFund As GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund) AND Inactive = 0", Nothing, Nothing)
                If v_sKey = Nothing Then
                    'Insert All Fund for the Button Panel Click
                    Dim dtrFund As GeneralLookUpRow = dtFund.NewGeneralLookUpRow
                    dtrFund("qFundCode") = "%%"
                    dtrFund("FundName") = "All Funds"
                    dtFund.Rows.InsertAt(dtrFund, 0)
                End If
                ModClientUtility.SetCMB(v_ObjCmb, dtFund, "qFundCode|FundName", MYLanguage.Str_FundCode & "|" & MYLanguage.Str_FundName, "100|250", 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' A button press reloads the full fund list with no key; ShowPopup is a late-bound call on the
    ''' sender.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            LoadCMB(DirectCast(sender, LookUpEdit))
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the lookup key, so the popup shows only matching funds; empty
            ' text leaves the list unchanged.
            If sender.Text <> Nothing Then
                LoadCMB(DirectCast(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcUTFFO_DoubleClick(sender As Object, e As System.EventArgs) Handles gcUTFFO.DoubleClick
        Try
            ' For listing "C" no fields are read, so the form closes only if an earlier action
            ' already set sOrderID.
            If sListingType <> "C" Then 'not cancel matched trade
                sOrderID = gvUTFFO.GetFocusedRowCellValue(gccUTFOrderID)
                Dim sTrnCode As String = Convert.ToString(gvUTFFO.GetFocusedRowCellValue(gccTrnCode))
                Dim dt As DataTable = TryCast(gcUTFFO.DataSource, DataTable)
                Dim sGroupID As String = Convert.ToString(gvUTFFO.GetFocusedRowCellValue("qUTFGroupID"))

                ' Only switch orders in the all-orders listing try to return both legs; every
                ' other case returns the focused row alone.
                If UCase(sTrnType) = "SWITCH" And sListingType = "A" Then
                    If Not IsUIUOMatched(sOrderID, sTrnCode) Then
                        sStockCode = gvUTFFO.GetFocusedRowCellValue(gccStockCode)
                        sStockName = gvUTFFO.GetFocusedRowCellValue(gccStockName)
                        sTrnGroup = gvUTFFO.GetFocusedRowCellValue(gccTrnGroup)
                        sSelCPCode = gvUTFFO.GetFocusedRowCellValue(gccCPCode)
                        dtValueDate = gvUTFFO.GetFocusedRowCellValue(gccValueDate)

                        sStockCode_UI = ""
                        sStockName_UI = ""
                        sTrnGroup_UI = ""
                        dtValueDate_UI = dtBizDate
                        bMatchSwitchPair = False
                    Else
                        'RIsk 2350
                        Dim sPairCode As String = If(sTrnCode = "UO", "UI", "UO")
                        Dim rowsPair As DataRow() =
                        dt.Select(
                            "qUTFOrderID = '" & sOrderID & "' AND " &
                            "qTrnCode = '" & sPairCode & "' AND " &
                            "qUTFGroupID = '" & sGroupID & "'")

                        ' The UO leg always fills the main fields and the UI leg fills the _UI
                        ' fields, whichever one was clicked. If the focused group has no pair row,
                        ' the other leg is blanked and dated dtBizDate.
                        If sTrnCode = "UO" Then
                            sStockCode = gvUTFFO.GetFocusedRowCellValue(gccStockCode)
                            sStockName = gvUTFFO.GetFocusedRowCellValue(gccStockName)
                            sTrnGroup = gvUTFFO.GetFocusedRowCellValue(gccTrnGroup)
                            sSelCPCode = gvUTFFO.GetFocusedRowCellValue(gccCPCode)
                            dtValueDate = gvUTFFO.GetFocusedRowCellValue(gccValueDate)

                            If rowsPair.Length > 0 Then
                                sStockCode_UI = rowsPair(0)("qStockCode").ToString()
                                sStockName_UI = rowsPair(0)("StockName").ToString()
                                sTrnGroup_UI = rowsPair(0)("TrnGroup").ToString()
                                dtValueDate_UI = rowsPair(0)("ValueDate")
                            Else
                                sStockCode_UI = ""
                                sStockName_UI = ""
                                sTrnGroup_UI = ""
                                dtValueDate_UI = dtBizDate
                            End If

                        ElseIf sTrnCode = "UI" Then

                            sStockCode_UI = gvUTFFO.GetFocusedRowCellValue(gccStockCode)
                            sStockName_UI = gvUTFFO.GetFocusedRowCellValue(gccStockName)
                            sTrnGroup_UI = gvUTFFO.GetFocusedRowCellValue(gccTrnGroup)
                            dtValueDate_UI = gvUTFFO.GetFocusedRowCellValue(gccValueDate)

                            If rowsPair.Length > 0 Then
                                sStockCode = rowsPair(0)("qStockCode").ToString()
                                sStockName = rowsPair(0)("StockName").ToString()
                                sTrnGroup = rowsPair(0)("TrnGroup").ToString()
                                ' When a UI row was clicked, the counterparty comes from the UO
                                ' pair row, or is cleared if none exists.
                                sSelCPCode = rowsPair(0)("qCPCode").ToString()
                                dtValueDate = rowsPair(0)("ValueDate")
                            Else
                                sStockCode = ""
                                sStockName = ""
                                sTrnGroup = ""
                                sSelCPCode = ""
                                dtValueDate = dtBizDate
                            End If

                        End If

                        ' Set even when the focused group had no pair row, because the match was
                        ' judged on counts across all the order's groups.
                        bMatchSwitchPair = True

                    End If

                Else

                    sStockCode = gvUTFFO.GetFocusedRowCellValue(gccStockCode)
                    sStockName = gvUTFFO.GetFocusedRowCellValue(gccStockName)
                    sTrnGroup = gvUTFFO.GetFocusedRowCellValue(gccTrnGroup)
                    sSelCPCode = gvUTFFO.GetFocusedRowCellValue(gccCPCode)
                    dtValueDate = gvUTFFO.GetFocusedRowCellValue(gccValueDate)

                    sStockCode_UI = ""
                    sStockName_UI = ""

                    sTrnGroup_UI = ""
                    ' Unlike the unmatched switch path, which uses dtBizDate, this path sets the
                    ' UI date to 1 January 3000.
                    dtValueDate_UI = New Date(3000, 1, 1)
                    bMatchSwitchPair = False
                End If


            End If
            If Not sOrderID Is Nothing Then
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same fields as a plain double-click, but leaves the _UI fields and
    ''' bMatchSwitchPair at their earlier values, or at their defaults if nothing set them.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As System.EventArgs) Handles btnEdit.Click
        Try
            sOrderID = gvUTFFO.GetFocusedRowCellValue(gccUTFOrderID)
            sStockCode = gvUTFFO.GetFocusedRowCellValue(gccStockCode)
            sStockName = gvUTFFO.GetFocusedRowCellValue(gccStockName)
            sTrnGroup = gvUTFFO.GetFocusedRowCellValue(gccTrnGroup)
            sSelCPCode = gvUTFFO.GetFocusedRowCellValue(gccCPCode)
            dtValueDate = gvUTFFO.GetFocusedRowCellValue(gccValueDate)

            If Not sOrderID Is Nothing Then
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Builds a pipe-joined list of transaction IDs from the selected data rows, skipping
            ' group rows. For example, two selected trades T1 and T2 give "T1|T2". If only group
            ' rows are selected, an empty string is sent.
            Dim rowList As Int32() = gvUTFFO.GetSelectedRows()
            Dim sTrnIDList As String = ""

            If rowList.Count > 0 Then
                For i As Int32 = 0 To rowList.Count - 1
                    'not group row
                    If Not gvUTFFO.IsGroupRow(rowList(i)) Then
                        If sTrnIDList = "" Then
                            sTrnIDList = gvUTFFO.GetRowCellValue(rowList(i), gccUTFTrnID)
                        Else
                            sTrnIDList = sTrnIDList + "|" + gvUTFFO.GetRowCellValue(rowList(i), gccUTFTrnID)
                        End If
                    End If
                Next

                If FendarenServices.RadarUTFService.CancelFOUTFTrn(sTrnIDList) Then
                    MessageBox.Show("Trade Cancelled", "Cancel Trade", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Initialise clears the data source, and GetUTFFoListing then reloads the
                    ' remaining trades.
                    Call Initialise()
                    Call GetUTFFoListing()
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Spreads the focused row's selection state to every row with the same order ID, so all legs
    ''' of an order are selected or cleared together. For example, with rows for orders 100, 100 and
    ''' 200, selecting the first row also selects the second. bSelect is restored in Finally, so an
    ''' exception cannot leave the handler disabled.
    ''' </summary>
    Private Sub gvUTFFO_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles gvUTFFO.SelectionChanged
        Try
            Dim sFocusedOrderID As String = gvUTFFO.GetFocusedRowCellValue(gccUTFOrderID)
            If Not sFocusedOrderID Is Nothing And bSelect Then
                bSelect = False
                If gvUTFFO.IsRowSelected(gvUTFFO.FocusedRowHandle) Then

                    ' Row handles 0 to RowCount - 1 cover the data rows; group rows have negative
                    ' handles and are not visited.
                    For iCnt As Integer = 0 To gvUTFFO.RowCount - 1

                        If gvUTFFO.GetRowCellValue(iCnt, gccUTFOrderID) = sFocusedOrderID Then
                            gvUTFFO.SelectRow(iCnt)
                        End If
                    Next
                Else
                    For iCnt As Integer = 0 To gvUTFFO.RowCount - 1
                        If gvUTFFO.GetRowCellValue(iCnt, gccUTFOrderID) = sFocusedOrderID Then
                            gvUTFFO.UnselectRow(iCnt)
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            bSelect = True
        End Try
    End Sub
End Class
